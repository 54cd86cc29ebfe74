''' <summary>
''' Lets the user narrow a software-installation report by setup-date range and then by program,
''' firm, shop, site, workplace and employee, each combo box being refilled from the database when
''' the one above changes. The shared flag TypeOfVersion picks one of two parallel paths: OleDb
''' adapters with positional ? placeholders for "0", SqlClient adapters with named @ parameters for
''' "1". A date change runs init_prog, and each list's SelectedIndex = 0 raises the next handler, so
''' the cascade runs program, firm, shop, site, then workplace and employee. Button1 builds the
''' final query, stores WHERE fragments in the shared s_where and s_where1, and opens
''' repo_programms.
''' </summary>
Public Class repo_seleProgramms


    ''' <summary>
    ''' Text of the first entry of every list. The handlers compare each selection with it and add
    ''' no WHERE clause for that level when they match. In English mode init_comp replaces it with
    ''' "All", so a real name equal to this text would also be treated as no filter.
    ''' </summary>
    Dim s As String = "Все"
    ''' <summary>
    ''' Second entry of the workplace and employee lists, after s. Choosing it makes Button1 add a
    ''' clause comparing the name with this very text. Button1 also falls back to it when either of
    ''' those lists has no items, so the matching half of the final query keeps only rows whose name
    ''' equals this label.
    ''' </summary>
    Dim s_s As String = "Не включать в запрос"
    ''' <summary>
    ''' Caption (s2) and body (s3) of the nothing-found message at the end of Button1_Click. Inside
    ''' that method's large If block, locals named s2 and s3 hide these fields, so the MsgBox
    ''' reaches the fields only because it sits after that block.
    ''' </summary>
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "По Вашему запросу ничего не найдено."

    ''' <summary>
    ''' WHERE fragment for the workplace half of the final query. It is reset and rebuilt in
    ''' Button1_Click from the selections that are not s, then combined with sAdd into the shared
    ''' s_where.
    ''' </summary>
    Dim ss As String = "" ' переменная для хранения критериев отбора
    ''' <summary>
    ''' WHERE fragment for the employee half, built alongside ss and combined with sAdd into the
    ''' shared s_where1.
    ''' </summary>
    Dim ss1 As String = ""

    ''' <summary>
    ''' Connection for all SqlClient adapters; init_comp creates it only when TypeOfVersion is "1",
    ''' and it stays Nothing otherwise. Fill opens and closes it around each query when it is
    ''' closed.
    ''' </summary>
    Dim odc1 As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' One SqlClient adapter per list. init_comp creates them with a starting SELECT and DateTime
    ''' parameters; only sdaSQLProgramms is filled with that text as is, while each of the others
    ''' has its CommandText rewritten by the handler that fills it.
    ''' </summary>
    Dim sdaSQLProgramms As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLFirm As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLShop As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLSite As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLPlace As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLItog As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLPeople As System.Data.SqlClient.SqlDataAdapter

    Dim cb1 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb2 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb3 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb4 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb5 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb6 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  
    Dim cb7 As System.Data.SqlClient.SqlCommandBuilder ' Объявление Командного процессора  

    Dim sdaGrFirm As System.Data.OleDb.OleDbDataAdapter ' адаптер для Таблицы предприятия
    Dim cmGrFirm As System.Data.OleDb.OleDbCommandBuilder ' Командный процессор 
    ''' <summary>
    ''' Receives the tblGrFirm rows for group KodGr in either path; it is filled once, in init_comp,
    ''' and read only to build sAdd.
    ''' </summary>
    Dim dsGr As New DataSet ' Dataset  предприятия   
    Dim drGr As DataRow

    Dim sdaSQLGrFirm As System.Data.SqlClient.SqlDataAdapter ' адаптер для Таблицы предприятия
    Dim cmSQLGrFirm As System.Data.SqlClient.SqlCommandBuilder ' Командный процессор     
    ''' <summary>
    ''' Extra condition excluding the firms listed in tblGrFirm for group KodGr. It is empty for the
    ''' Str_Name_Adm group or when the group has no rows; otherwise it starts with " and " so it can
    ''' follow a date condition directly. Built once in init_comp, it is appended to every query in
    ''' this class and to s_where and s_where1.
    ''' </summary>
    Dim sAdd As String = ""

    ''' <summary>
    ''' InitializeComponent must run first: init_comp writes to the labels, Button1 and the date
    ''' pickers, and prepares the adapters that the pickers' ValueChanged handlers use.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Sets up everything the handlers rely on: interface texts, the exclusion clause sAdd, and the
    ''' adapters of whichever path TypeOfVersion selects, with their starting SQL and parameters. It
    ''' ends by clearing both datasets and handing the two date pickers to set_perN. If that changes
    ''' a picker's value, the resulting ValueChanged runs init_prog, which needs the adapters
    ''' prepared above.
    ''' </summary>
    Private Sub init_comp()
        ' Lang "2" switches the form to English. The four message fields are overwritten too, so
        ' every later comparison with s uses "All".
        If Lang = "2" Then
            s = "All"
            s_s = "To not include in search"
            s2 = "Attention ..."
            s3 = "On your inquiry nothing is found."

            ss1 = ""
            ss = ""

            Text = "Set the filter"
            Label6.Text = "Installation date: with"
            Label7.Text = "on"
            Label1.Text = "Programs"
            Label4.Text = "Firm"
            Label3.Text = "Division"
            Label2.Text = "Subdivision"
            Label5.Text = "Work place"
            Label8.Text = "Employee"
            Button1.Text = "Next >>"

        End If

        ' The OleDb connection string is set whatever TypeOfVersion is; the SqlClient path builds
        ' its own connection odc1 from S_Con1 instead.
        odc.ConnectionString = S_Con ' Присоединение к Базе Данных 
        '------нельзя уводить в программы в которые не имеет доступ-----------------------
        If TypeOfVersion = "0" Then
            ' When NameGr equals Str_Name_Adm the firm exclusion is skipped, leaving sAdd empty so
            ' no firm is filtered out.
            If NameGr <> Str_Name_Adm Then
                ' The group code goes in as a string through the single positional ? parameter;
                ' the rows land in the tblGrFirm table of dsGr.
                sdaGrFirm = New System.Data.OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc) 'Инициацилизация Таблицы 
                sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", CStr(KodGr))
                cmGrFirm = New System.Data.OleDb.OleDbCommandBuilder(sdaGrFirm) ' Инициацилизация
                sdaGrFirm.Fill(dsGr, "tblGrFirm")
                ' Adds one inequality per listed firm, joined with " and ", with any apostrophe in
                ' the code doubled. Example: codes 3 and 7 give " tblSprFirm.fldKodFirm<>'3'  and
                ' tblSprFirm.fldKodFirm<>'7' ".
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd += IIf(sAdd = "", "", " and ") + " tblSprFirm.fldKodFirm<>'" + drGr("fldKodFirm").ToString().Replace("'", "''") + "' "
                Next
                ' The leading " and " lets sAdd follow a WHERE condition directly; with no rows it
                ' stays empty and adds nothing.
                If sAdd <> "" Then
                    sAdd = " and " + sAdd
                End If
            End If
            ' Program list for the OleDb path. The first SELECT reaches firm, shop and site
            ' through the workplace (tblSprPlace), the UNION half through the employee
            ' (tblSprPeople), so software recorded either way is listed. OleDb binds each ? by its
            ' position in the parameter collection, not by name, so init_prog's assignments by
            ' name land correctly only if that collection holds the lower and upper bound of the
            ' first half, then of the second.
            sdaProgramms.SelectCommand.CommandText = "SELECT COUNT(tblSprProgramms.fldNameProg) AS k, tblSprProgramms.fldNameProg FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & " GROUP BY tblSprProgramms.fldNameProg "
            sdaProgramms.SelectCommand.CommandText = sdaProgramms.SelectCommand.CommandText + " UNION SELECT COUNT(tblSprProgramms.fldNameProg) AS k, tblSprProgramms.fldNameProg FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & " GROUP BY tblSprProgramms.fldNameProg "


            ' Starting texts for the firm, shop, site, place and totals adapters of the OleDb
            ' path. Their handlers replace CommandText entirely before each Fill, so these strings
            ' matter only until the first selection; setting CommandText leaves the adapters'
            ' parameters in place.
            sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldName, COUNT(tblSprFirm.fldKodFirm) AS k FROM ((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNameProg = ?) GROUP BY tblSprFirm.fldName"
            sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " UNION SELECT tblSprFirm.fldName as fldName, COUNT(tblSprFirm.fldKodFirm) AS k FROM ((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNameProg = ?) GROUP BY tblSprFirm.fldName"

            sdaShop.SelectCommand.CommandText = "SELECT COUNT(tblSprShop.fldKodShop) AS k, tblSprShop.fldName FROM (((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprFirm.fldName = ?) AND (tblSprProgramms.fldNameProg = ?) GROUP BY tblSprShop.fldName"

            sdaSite.SelectCommand.CommandText = "SELECT COUNT(tblSite.fldKodSite) AS k, tblSite.fldNameSite FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNameProg = ?) AND (tblSprFirm.fldName = ?) AND (tblSprShop.fldName = ?) GROUP BY tblSite.fldNameSite"

            sdaPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNameProg = ?) AND (tblSprFirm.fldName = ?) AND (tblSprShop.fldName = ?) AND (tblSite.fldNameSite = ?) GROUP BY tblSprPlace.fldName"

            sdaItog.SelectCommand.CommandText = "SELECT COUNT(tblSprPlace.fldKodPlace) AS k, tblSprPlace.fldName FROM ((((tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop) INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop) INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblSprPlace.fldKodPlace = tblProgramms.fldKodPlace WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) AND (tblSprProgramms.fldNameProg = ?) AND (tblSprFirm.fldName = ?) AND (tblSprShop.fldName = ?) AND (tblSite.fldNameSite = ?) AND (tblSprPlace.fldName = ?) GROUP BY tblSprPlace.fldName"

        End If

        '------нельзя уводить в программы в которые не имеет доступ-----------------------

        If TypeOfVersion = "1" Then
            ' SqlClient path: the same queries as above, written as join chains without nested
            ' parentheses and with named parameters that are matched by name rather than position.
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)
            If NameGr <> Str_Name_Adm Then
                ' Same group lookup as the OleDb branch, using the named parameter @fldKodGr.
                sdaSQLGrFirm = New System.Data.SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1) 'Инициацилизация Таблицы 
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", CStr(KodGr))
                cmSQLGrFirm = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLGrFirm) ' Инициацилизация
                sdaSQLGrFirm.Fill(dsGr, "tblGrFirm")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd += IIf(sAdd = "", "", " and ") + " tblSprFirm.fldKodFirm<>'" + drGr("fldKodFirm").ToString().Replace("'", "''") + "' "
                Next
                If sAdd <> "" Then
                    sAdd = " and " + sAdd
                End If
            End If
            ' The only SqlClient text used unchanged. Its halves are bounded by
            ' @fldDateSetup/@fldDateSetup1 and @fldDateSetup2/@fldDateSetup3, with sAdd placed
            ' after the date conditions and before each GROUP BY.
            sdaSQLProgramms = New System.Data.SqlClient.SqlDataAdapter("SELECT COUNT(tblSprProgramms.fldNameProg) AS k, tblSprProgramms.fldNameProg FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & " GROUP BY tblSprProgramms.fldNameProg ", odc1)
            sdaSQLProgramms.SelectCommand.CommandText = sdaSQLProgramms.SelectCommand.CommandText + " UNION SELECT COUNT(tblSprProgramms.fldNameProg) AS k, tblSprProgramms.fldNameProg FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & sAdd & " GROUP BY tblSprProgramms.fldNameProg "
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLProgramms)
            ' The four names match the placeholders in the text above, and init_prog assigns all
            ' four before each Fill.
            sdaSQLProgramms.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLProgramms.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            sdaSQLProgramms.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            sdaSQLProgramms.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)

            ' Starting text without WHERE. cmb_prog_SelectedValueChanged rewrites it fully and
            ' uses all four date parameters added below.
            sdaSQLFirm = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSprFirm.fldName as fldName, COUNT(tblSprFirm.fldKodFirm) AS k FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm ", odc1)
            cb2 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLFirm)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)

            ' Replaced by cmb_firm_SelectedIndexChanged, whose two-half query uses all four date
            ' parameters.
            sdaSQLShop = New System.Data.SqlClient.SqlDataAdapter("SELECT COUNT(tblSprShop.fldKodShop) AS k, tblSprShop.fldName FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop ", odc1)
            cb3 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLShop)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)

            ' Replaced by cmb_shop_SelectedValueChanged, again a two-half query using four date
            ' parameters.
            sdaSQLSite = New System.Data.SqlClient.SqlDataAdapter("SELECT COUNT(tblSite.fldKodSite) AS k, tblSite.fldNameSite FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop ", odc1)
            cb4 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLSite)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)

            ' Only two date parameters here: cmb_site_SelectedValueChanged rewrites this into a
            ' single workplace-only query with one lower and one upper bound.
            sdaSQLPlace = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite ", odc1)
            cb5 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLPlace)
            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLPlace.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)

            ' Replaced in Button1_Click by the workplace-plus-employee query, whose two halves use
            ' the two date pairs.
            sdaSQLItog = New System.Data.SqlClient.SqlDataAdapter("SELECT COUNT(tblSprPlace.fldKodPlace) AS k, tblSprPlace.fldName FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblSprPlace.fldKodPlace = tblProgramms.fldKodPlace ", odc1)
            cb6 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLItog)
            sdaSQLItog.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLItog.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            sdaSQLItog.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            sdaSQLItog.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)

            ' Replaced by add_People with an employee-only query, so two date parameters suffice.
            sdaSQLPeople = New System.Data.SqlClient.SqlDataAdapter("SELECT MAX(tblSprPeople.fldFio) AS fldFio FROM tblSprShop, tblSprPeople, tblSite, tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm, tblSprFirm ", odc1)
            cb7 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLPeople)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            sdaSQLPeople.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)

        End If

        ' Empties the dataset that backs the lists and the one Button1 fills, so nothing from a
        ' previous run is shown.
        Ds_repo_SeleProgramms1.Clear()

        Ds_repo_seleProg1.Clear()
        set_perN(t_dx1, t_dx2)

    End Sub
    ''' <summary>
    ''' Reloads the program list for the current date range and restarts the whole cascade:
    ''' selecting its first entry raises cmb_prog_SelectedValueChanged, which refills firms, and so
    ''' on down to workplaces and employees. Both pickers' ValueChanged handlers call it.
    ''' </summary>
    Private Sub init_prog()
        Ds_repo_SeleProgramms1.tblSprProgramms.Clear()

        ' An unchecked t_dx1 means no lower bound, so the shared default d_Def is used instead.
        ' Both halves of the UNION get the same bound. ToShortDateString followed by CDate drops
        ' the time of day, e.g. 14:30 on some day becomes 00:00 on that day.
        If t_dx1.Checked Then
            If TypeOfVersion = "0" Then
                sdaProgramms.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
                sdaProgramms.SelectCommand.Parameters("fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString())
            End If

            If TypeOfVersion = "1" Then
                sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaProgramms.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                sdaProgramms.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
            End If
        End If

        ' The upper bound comes from t_dx2 in every case, truncated to the date the same way and
        ' set once per half.
        If TypeOfVersion = "0" Then
            sdaProgramms.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
            sdaProgramms.SelectCommand.Parameters("fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString())
            sdaProgramms.Fill(Ds_repo_SeleProgramms1, "tblSprProgramms")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLProgramms.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLProgramms.Fill(Ds_repo_SeleProgramms1, "tblSprProgramms")
        End If

        ' Перечень программ
        cmb_prog.Items.Clear()
        Dim j As Integer
        ' The list gets s first, then one trimmed name per row in query order. Setting
        ' SelectedIndex to 0 after the Clear moves the selection from none to the first entry,
        ' which raises the cmb_prog handler and so refreshes every list below.
        If Ds_repo_SeleProgramms1.tblSprProgramms.Count > 0 Then
            cmb_prog.Items.Add(s)
            For j = 0 To Ds_repo_SeleProgramms1.tblSprProgramms.Count - 1
                cmb_prog.Items.Add(Trim(Ds_repo_SeleProgramms1.tblSprProgramms(j).fldNameProg))
            Next
            cmb_prog.Enabled = True
            cmb_prog.SelectedIndex = 0

        Else
            ' With no programs in range, every list below is emptied and disabled, so Button1
            ' finds cmb_place and cmb_People both disabled and shows the nothing-found message.
            cmb_prog.Enabled = False

            cmb_firm.Items.Clear()
            cmb_firm.Enabled = False

            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False

            cmb_site.Items.Clear()
            cmb_site.Enabled = False

            cmb_place.Items.Clear()
            cmb_place.Enabled = False

            cmb_People.Items.Clear()
            cmb_People.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Refills the shop list for the selected program and firm. The whole query text is rebuilt on
    ''' each call: a workplace half and an employee half, each filtered by program and firm unless
    ''' the selection is s, joined by UNION so a shop named in both halves appears once. Selecting
    ''' the first shop then raises cmb_shop_SelectedValueChanged.
    ''' </summary>
    Private Sub cmb_firm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedIndexChanged
        Dim j As Integer

        Ds_repo_SeleProgramms1.tblSprShop.Clear()
        cmb_shop.Items.Clear()

        ' Date bounds follow the same rule as init_prog: d_Def when t_dx1 is unchecked, t_dx2 as
        ' the upper bound, one pair per half.
        If t_dx1.Checked Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
                sdaShop.SelectCommand.Parameters("fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString())
            End If

            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLShop.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                sdaShop.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                sdaSQLShop.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
            sdaShop.SelectCommand.Parameters("fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString())
        End If

        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLShop.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        ' Selected texts with each apostrophe doubled, since they are pasted inside single-quoted
        ' SQL literals; e.g. a'b appears in the query as 'a''b'. Comparing them with s still works
        ' because s contains no apostrophe.
        Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
        Dim s_f As String = CStr(cmb_firm.Items(cmb_firm.SelectedIndex)).Replace("'", "''")
        Dim s_s As String = ""
        Dim s1 As String = ""
        Dim s2 As String = ""

        If TypeOfVersion = "0" Then
            s_s = sdaShop.SelectCommand.CommandText
        End If

        If TypeOfVersion = "1" Then
            s_s = sdaSQLShop.SelectCommand.CommandText
        End If

        If TypeOfVersion = "0" Then
            ' Workplace half: shops reached through tblSprPlace. MAX over a column that is also
            ' grouped returns each shop name once.
            sdaShop.SelectCommand.CommandText = "SELECT  max(tblSprShop.fldName) as fldName FROM (((tblSprShop INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop) INNER JOIN tblProgramms ON tblSprPlace.fldKodPlace = tblProgramms.fldKodPlace) INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = "SELECT  max(tblSprShop.fldName) as fldName FROM tblSprShop INNER JOIN tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN tblProgramms ON tblSprPlace.fldKodPlace = tblProgramms.fldKodPlace INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""
        End If

        ' Example: program ProgA chosen with the firm left at s appends only the program clause to
        ' this half.
        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If

        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If

        ' GROUP BY has to close the first half before UNION starts the employee half, whose WHERE
        ' then receives the same clauses.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " GROUP BY tblSprShop.fldName"
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " UNION SELECT max(tblSprShop.fldName) as fldName FROM (((tblSprShop INNER JOIN tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop) INNER JOIN tblProgramms ON tblSprPeople.fldKodPeople = tblProgramms.fldKodPeople) INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " GROUP BY tblSprShop.fldName"
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " UNION SELECT max(tblSprShop.fldName) as fldName FROM tblSprShop INNER JOIN tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop INNER JOIN tblProgramms ON tblSprPeople.fldKodPeople = tblProgramms.fldKodPeople INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & sAdd & ""
        End If

        ' The filters are repeated verbatim for the employee half; if only one half carried them,
        ' UNION would add shops outside the selection.
        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If

        ' The final GROUP BY closes the second half; Fill adds rows to tblSprShop, which was
        ' emptied at the top of this handler.
        If TypeOfVersion = "0" Then
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText + " GROUP BY tblSprShop.fldName"
            sdaShop.Fill(Ds_repo_SeleProgramms1, "tblSprShop")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLShop.SelectCommand.CommandText = sdaSQLShop.SelectCommand.CommandText + " GROUP BY tblSprShop.fldName"
            sdaSQLShop.Fill(Ds_repo_SeleProgramms1, "tblSprShop")
        End If


        ' Same pattern as the program list: s first, names trimmed, then the first entry is
        ' selected to cascade to sites.
        If Ds_repo_SeleProgramms1.tblSprShop.Count > 0 Then
            cmb_shop.Items.Add(s)
            For j = 0 To Ds_repo_SeleProgramms1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_SeleProgramms1.tblSprShop(j).fldName))
            Next

            cmb_shop.SelectedIndex = 0
            cmb_shop.Enabled = True
        Else
            ' With no shop, the lists below are emptied and disabled; cmb_shop itself holds no
            ' items, as they were cleared at the top.
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            cmb_place.Items.Clear()
            cmb_place.Enabled = False

            cmb_People.Items.Clear()
            cmb_People.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Refills the site list for the selected program, firm and shop, following the same two-half
    ''' UNION pattern as the shop handler, with a shop clause added to each half. Selecting the
    ''' first site raises cmb_site_SelectedValueChanged.
    ''' </summary>
    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        Dim j As Integer

        cmb_site.Items.Clear()
        Ds_repo_SeleProgramms1.tblSite.Clear()

        If t_dx1.Checked Then

            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
                sdaSite.SelectCommand.Parameters("fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString())
            End If

            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLSite.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                sdaSite.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                sdaSQLSite.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
            sdaSite.SelectCommand.Parameters("fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString())
        End If

        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLSite.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        ' All three upper lists are indexed by their SelectedIndex; when the cascade raised this
        ' event, each of them has already selected its first entry before this handler runs.
        Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
        Dim s_f As String = CStr(cmb_firm.Items(cmb_firm.SelectedIndex)).Replace("'", "''")
        Dim s_sh As String = CStr(cmb_shop.Items(cmb_shop.SelectedIndex)).Replace("'", "''")
        Dim s_s As String = ""
        Dim s1 As String = ""
        Dim s2 As String = ""


        If TypeOfVersion = "0" Then
            s_s = sdaSite.SelectCommand.CommandText
            ' Workplace half: sites reached through tblSprPlace, grouped so each name appears
            ' once.
            sdaSite.SelectCommand.CommandText = "SELECT tblSite.fldNameSite as fldNameSite FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            s_s = sdaSQLSite.SelectCommand.CommandText
            sdaSQLSite.SelectCommand.CommandText = "SELECT tblSite.fldNameSite as fldNameSite FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""
        End If


        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If


        ' The shop clause is added only when a real shop is chosen; with all three selections at
        ' s, just the date conditions and sAdd remain.
        If s_sh <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If

        End If


        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " GROUP BY tblSite.fldNameSite"
            ' Employee half: firm, site and shop are reached through tblSprPeople; the filters
            ' below mirror those of the first half.
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " UNION SELECT tblSite.fldNameSite as fldNameSite FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " GROUP BY tblSite.fldNameSite"
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " UNION SELECT tblSite.fldNameSite as fldNameSite FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop WHERE (tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & sAdd & ""
        End If

        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If

        If s_sh <> s Then
            If TypeOfVersion = "0" Then
                sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If
        End If

        ' Rows go into tblSite, which was cleared at the top of this handler.
        If TypeOfVersion = "0" Then
            sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText + " GROUP BY tblSite.fldNameSite"
            sdaSite.Fill(Ds_repo_SeleProgramms1, "tblSite")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLSite.SelectCommand.CommandText = sdaSQLSite.SelectCommand.CommandText + " GROUP BY tblSite.fldNameSite"
            sdaSQLSite.Fill(Ds_repo_SeleProgramms1, "tblSite")
        End If

        ' Selecting the first site entry refreshes the workplace and employee lists.
        If Ds_repo_SeleProgramms1.tblSite.Count > 0 Then
            cmb_site.Items.Add(s)
            For j = 0 To Ds_repo_SeleProgramms1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_SeleProgramms1.tblSite(j).fldNameSite))
            Next
            cmb_site.SelectedIndex = 0
            cmb_site.Enabled = True
        Else
            ' No site found: the workplace and employee lists are emptied and disabled.
            cmb_site.Enabled = False
            cmb_place.Items.Clear()
            cmb_place.Enabled = False

            cmb_People.Items.Clear()
            cmb_People.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Changing the workplace selection runs nothing; its value is read only when Button1 is
    ''' clicked.
    ''' </summary>
    Private Sub cmb_place_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_place.SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Refills the firm list for the selected program and starts the rest of the cascade. The query
    ''' is rebuilt on each call as a workplace half and an employee half joined by UNION, each
    ''' restricted to the program unless s is selected. Selecting the first firm raises
    ''' cmb_firm_SelectedIndexChanged, which refills shops.
    ''' </summary>
    Private Sub cmb_prog_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_prog.SelectedValueChanged

        Dim j As Integer

        Ds_repo_SeleProgramms1.tblSprFirm.Clear()
        cmb_firm.Items.Clear()

        If t_dx1.Checked Then
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
                sdaFirm.SelectCommand.Parameters("fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString())
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                sdaFirm.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
            sdaFirm.SelectCommand.Parameters("fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString())
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
            sdaSQLFirm.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        ' Only the program selection matters at this level; its apostrophes are doubled before it
        ' is pasted into the text.
        Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
        Dim s_s As String = ""
        Dim s1 As String = ""
        Dim s2 As String = ""

        If TypeOfVersion = "0" Then
            s_s = sdaFirm.SelectCommand.CommandText
        End If
        If TypeOfVersion = "1" Then
            s_s = sdaSQLFirm.SelectCommand.CommandText
        End If

        If TypeOfVersion = "0" Then
            ' Workplace half: firms reached through tblSprPlace.
            sdaFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldName FROM ((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.CommandText = "SELECT tblSprFirm.fldName as fldName FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""
        End If

        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg ='" + s_p + "' ) "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg ='" + s_p + "' ) "
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " GROUP BY tblSprFirm.fldName"
            ' Employee half: firms reached through tblSprPeople. GROUP BY in each half plus UNION
            ' leaves one row per firm name.
            sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " UNION SELECT tblSprFirm.fldName as fldName FROM ((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " GROUP BY tblSprFirm.fldName"
            sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " UNION SELECT tblSprFirm.fldName as fldName FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & sAdd & ""
        End If


        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg ='" + s_p + "' ) "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg ='" + s_p + "' ) "
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " GROUP BY tblSprFirm.fldName"
            sdaFirm.Fill(Ds_repo_SeleProgramms1, "tblSprFirm")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " GROUP BY tblSprFirm.fldName"
            sdaSQLFirm.Fill(Ds_repo_SeleProgramms1, "tblSprFirm")
        End If

        ' s first, then firm names; selecting index 0 refreshes shops and, in turn, sites,
        ' workplaces and employees.
        If Ds_repo_SeleProgramms1.tblSprFirm.Count > 0 Then
            cmb_firm.Items.Add(s)
            For j = 0 To Ds_repo_SeleProgramms1.tblSprFirm.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_SeleProgramms1.tblSprFirm(j).fldName))
            Next
            cmb_firm.SelectedIndex = 0
            cmb_firm.Enabled = True
        Else

            ' Unlike the other handlers, an empty firm list only disables cmb_firm; the shop,
            ' site, workplace and employee lists keep their items and enabled state.
            cmb_firm.Enabled = False

        End If


    End Sub
    ''' <summary>
    ''' Builds and runs the final query from all six selections and, if it returns anything, hands
    ''' the WHERE fragments to the report form. The query has a workplace half and an employee half
    ''' joined by UNION ALL; the workplace selection filters only the first half and the employee
    ''' selection only the second. The same clauses, trimmed, go into ss and ss1, which become
    ''' s_where and s_where1 together with sAdd.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The result table is emptied first, so when both lowest lists are disabled and the block
        ' below is skipped, the count check reports nothing found.
        Ds_repo_seleProg1.tblSprPlace.Clear()

        ss = ""
        ss1 = ""

        ' The block runs only if at least one of the two lowest lists is enabled.
        If cmb_place.Enabled Or cmb_People.Enabled Then ' Набор фильтров для точки запуска  

            If t_dx1.Checked Then
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
                    sdaItog.SelectCommand.Parameters("fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString())
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                    sdaSQLItog.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
                End If
            Else
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                    sdaItog.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                    sdaSQLItog.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
                End If
            End If


            ' The shared d_x1 gets the lower date as text, or an empty string when there is no
            ' lower bound; d_x2 below gets the upper date in every case.
            If t_dx1.Checked Then
                d_x1 = t_dx1.Value.ToShortDateString()
            Else
                d_x1 = ""
            End If


            If TypeOfVersion = "0" Then
                sdaItog.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
                sdaItog.SelectCommand.Parameters("fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString())

            End If
            If TypeOfVersion = "1" Then
                sdaSQLItog.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
                sdaSQLItog.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(t_dx2.Value.ToShortDateString.Trim)

            End If

            d_x2 = t_dx2.Value.ToShortDateString()

            ' Selections with apostrophes doubled for the single-quoted literals below.
            Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
            Dim s_f As String = CStr(cmb_firm.Items(cmb_firm.SelectedIndex)).Replace("'", "''")
            Dim s_sh As String = CStr(cmb_shop.Items(cmb_shop.SelectedIndex)).Replace("'", "''")
            Dim s_si As String = CStr(cmb_site.Items(cmb_site.SelectedIndex)).Replace("'", "''")
            Dim s_pl As String = ""
            ' An empty workplace list falls back to the field s_s, not to s, so a clause comparing
            ' tblSprPlace.fldName with that label text is still added below; the same holds for
            ' employees.
            If cmb_place.Items.Count > 0 Then
                s_pl = CStr(cmb_place.Items(cmb_place.SelectedIndex)).Replace("'", "''")
            Else
                s_pl = s_s
            End If
            Dim s_pe As String = ""
            If cmb_People.Items.Count > 0 Then
                s_pe = CStr(cmb_People.Items(cmb_People.SelectedIndex)).Replace("'", "''")
            Else
                s_pe = s_s
            End If

            Dim s_old As String = ""
            Dim s1 As String = ""
            Dim s2 As String = ""
            Dim s3 As String = ""

            ' The current text is saved in s_old and replaced by the workplace half: places
            ' reached from shop, firm and site, joined to their installations and programs.
            If TypeOfVersion = "0" Then
                s_old = sdaItog.SelectCommand.CommandText
                sdaItog.SelectCommand.CommandText = "SELECT tblSprPlace.fldName as fldName  FROM ((((tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop) INNER JOIN tblSprPlace ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblProgramms ON tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace) INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
            End If
            If TypeOfVersion = "1" Then
                s_old = sdaSQLItog.SelectCommand.CommandText
                sdaSQLItog.SelectCommand.CommandText = "SELECT tblSprPlace.fldName as fldName  FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN tblSprPlace ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblProgramms ON tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""
            End If

            ' Each selection that is not s appends its clause to the query and, trimmed, to ss.
            ' Example: with only program ProgA chosen, ss = " AND (tblSprProgramms.fldNameProg =
            ' 'ProgA') ", and after a match s_where is that text plus sAdd.
            If s_p <> s Then
                s3 = " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + s3
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + s3
                End If
                ss = ss + " AND (tblSprProgramms.fldNameProg = '" + Trim(s_p) + "') " : s3 = ""
            End If

            If s_f <> s Then
                s3 = " AND (tblSprFirm.fldName = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "

                End If
                ss = ss + " AND (tblSprFirm.fldName = '" + Trim(s_f) + "') " : s3 = ""

            End If

            If s_sh <> s Then
                s3 = " AND (tblSprShop.fldName = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "

                End If

                ss = ss + " AND (tblSprShop.fldName = '" + Trim(s_sh) + "') " : s3 = ""
            End If

            If s_si <> s Then
                s3 = " AND (tblSite.fldNameSite = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "
                End If
                ss = ss + " AND (tblSite.fldNameSite = '" + Trim(s_si) + "') " : s3 = ""

            End If

            ' The workplace clause goes into the first half and into ss only; the employee half
            ' takes the person clause further down instead.
            If s_pl <> s Then
                s3 = " AND (tblSprPlace.fldName = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprPlace.fldName = '" + s_pl + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprPlace.fldName = '" + s_pl + "') "
                End If
                ss = ss + " AND (tblSprPlace.fldName = '" + Trim(s_pl) + "') " : s3 = ""
            End If

            ' UNION ALL keeps duplicate rows; in this class the rows are only counted, so what
            ' matters is whether any exist. The employee half returns tblSprPeople.fldFio under
            ' the column name fldName so both halves line up.
            If TypeOfVersion = "0" Then
                sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " UNION all SELECT tblSprPeople.fldFio as fldName  FROM ((((tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop) INNER JOIN tblSprPeople ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblProgramms ON tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople) INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
            End If
            If TypeOfVersion = "1" Then
                sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " UNION all SELECT tblSprPeople.fldFio as fldName  FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN tblSprPeople ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblProgramms ON tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm WHERE (tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & sAdd & ""
            End If


            ' The program, firm, shop and site clauses are repeated for the employee half and
            ' collected in ss1.
            If s_p <> s Then
                s3 = " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + s3
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + s3
                End If
                ss1 = ss1 + " AND (tblSprProgramms.fldNameProg = '" + Trim(s_p) + "') " : s3 = ""
            End If

            If s_f <> s Then
                s3 = " AND (tblSprFirm.fldName = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
                End If
                ss1 = ss1 + " AND (tblSprFirm.fldName = '" + Trim(s_f) + "') " : s3 = ""
            End If

            If s_sh <> s Then
                s3 = " AND (tblSprShop.fldName = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
                End If
                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
                End If
                ss1 = ss1 + " AND (tblSprShop.fldName = '" + Trim(s_sh) + "') " : s3 = ""
            End If

            If s_si <> s Then
                s3 = " AND (tblSite.fldNameSite = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "

                End If

                ss1 = ss1 + " AND (tblSite.fldNameSite = '" + Trim(s_si) + "') " : s3 = ""

            End If

            ' Person clause, employee half only; choosing s_s here, or an empty list, compares
            ' fldFio with that label text.
            If s_pe <> s Then
                s3 = " AND (tblSprPeople.fldFio = ?) "
                If TypeOfVersion = "0" Then
                    sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (tblSprPeople.fldFio = '" + s_pe + "') "
                End If

                If TypeOfVersion = "1" Then
                    sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (tblSprPeople.fldFio = '" + s_pe + "') "

                End If
                ss1 = ss1 + " AND (tblSprPeople.fldFio = '" + Trim(s_pe) + "') " : s3 = ""

            End If
            ' Fills tblSprPlace of Ds_repo_seleProg1, the table whose count is checked below.
            If TypeOfVersion = "0" Then
                sdaItog.Fill(Ds_repo_seleProg1, "tblSprPlace")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLItog.Fill(Ds_repo_seleProg1, "tblSprPlace")
            End If
            ' s_where is cleared before the check, so after an empty result it holds nothing.
            s_where = ""
        End If

        ' s3 and s2 here are the message fields again, because the locals with those names were
        ' declared inside the If block above.
        If Ds_repo_seleProg1.tblSprPlace.Count = 0 Then
            MsgBox(s3, 48, s2)
        Else
            ' Both fragments are empty or start with " AND ", and sAdd is empty or starts with "
            ' and ", so each concatenation is empty or a chain of AND conditions.
            s_where = ss + sAdd
            s_where1 = ss1 + sAdd
            ' The shared s_where, s_where1, d_x1 and d_x2 are set before repo_programms is created
            ' as a child of this form's MDI parent.
            Dim rpt_Form As New repo_programms()
            rpt_Form.MdiParent = Me.ParentForm
            rpt_Form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Refills the workplace list for the current program, firm, shop and site, then refreshes the
    ''' employee list through add_People. The place query is workplace-only, with no employee half,
    ''' so just the two date parameters are used.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        Dim j As Integer

        cmb_place.Items.Clear()
        Ds_repo_SeleProgramms1.tblSprPlace.Clear()

        If t_dx1.Checked Then

            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.Parameters("fldDateSetup").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
            End If
        End If


        If TypeOfVersion = "0" Then
            sdaPlace.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPlace.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
        Dim s_f As String = CStr(cmb_firm.Items(cmb_firm.SelectedIndex)).Replace("'", "''")
        Dim s_sh As String = CStr(cmb_shop.Items(cmb_shop.SelectedIndex)).Replace("'", "''")
        Dim s_si As String = CStr(cmb_site.Items(cmb_site.SelectedIndex)).Replace("'", "''")

        If TypeOfVersion = "0" Then
            sdaPlace.SelectCommand.Parameters("fldNameProg").Value = (s_p)
            sdaPlace.SelectCommand.Parameters("fldName").Value = (s_f)
            sdaPlace.SelectCommand.Parameters("fldName1").Value = (s_sh)
            sdaPlace.SelectCommand.Parameters("fldNameSite").Value = (s_si)
            ' Places reached through tblSprPlace; the four clauses below are added unless their
            ' selection is s.
            sdaPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""

        End If


        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.CommandText = sdaSQLPlace.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If

        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.CommandText = sdaSQLPlace.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If

        If s_sh <> s Then
            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.CommandText = sdaSQLPlace.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "

            End If
        End If

        If s_si <> s Then
            If TypeOfVersion = "0" Then
                sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPlace.SelectCommand.CommandText = sdaSQLPlace.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "

            End If
        End If

        ' Rows go into tblSprPlace of the list dataset, cleared at the top; this is a different
        ' table from the one Button1 fills.
        If TypeOfVersion = "0" Then
            sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText + " GROUP BY tblSprPlace.fldName"
            sdaPlace.Fill(Ds_repo_SeleProgramms1, "tblSprPlace")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPlace.SelectCommand.CommandText = sdaSQLPlace.SelectCommand.CommandText + " GROUP BY tblSprPlace.fldName"
            sdaSQLPlace.Fill(Ds_repo_SeleProgramms1, "tblSprPlace")
        End If


        ' After s comes s_s, so the names start at index 2; choosing index 1 makes Button1 filter
        ' the workplace half by that label text.
        If Ds_repo_SeleProgramms1.tblSprPlace.Count > 0 Then
            cmb_place.Items.Add(s)
            cmb_place.Items.Add(s_s)

            For j = 0 To Ds_repo_SeleProgramms1.tblSprPlace.Count - 1
                cmb_place.Items.Add(Trim(Ds_repo_SeleProgramms1.tblSprPlace(j).fldName))
            Next
            cmb_place.SelectedIndex = 0
            cmb_place.Enabled = True
        Else
            cmb_place.Enabled = False

        End If

        ' Called whether or not workplaces were found, so the employee list follows every change
        ' of the site selection.
        add_People()

    End Sub
    ''' <summary>
    ''' Refills the employee list from the employee path alone (tblSprPeople), filtered by program,
    ''' firm, shop and site like the place query. Its rows go into the tblSprPlace table of
    ''' Ds_repo_seleProgPeople1 and are read back through fldFio.
    ''' </summary>
    Private Sub add_People()
        Dim j As Integer
        cmb_People.Items.Clear()
        Ds_repo_seleProgPeople1.tblSprPlace.Clear()
        ' Same two-bound rule: d_Def without a checked t_dx1, t_dx2 as the upper bound.
        If t_dx1.Checked Then

            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.Parameters("fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString())
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.Parameters("@fldDateSetup").Value = CDate(t_dx1.Value.ToShortDateString.Trim)
            End If

        Else
            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.Parameters("fldDateSetup").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
            End If
        End If

        If TypeOfVersion = "0" Then
            sdaPeople.SelectCommand.Parameters("fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString())
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(t_dx2.Value.ToShortDateString.Trim)
        End If

        Dim s_p As String = CStr(cmb_prog.Items(cmb_prog.SelectedIndex)).Replace("'", "''")
        Dim s_f As String = CStr(cmb_firm.Items(cmb_firm.SelectedIndex)).Replace("'", "''")
        Dim s_sh As String = CStr(cmb_shop.Items(cmb_shop.SelectedIndex)).Replace("'", "''")
        Dim s_si As String = CStr(cmb_site.Items(cmb_site.SelectedIndex)).Replace("'", "''")

        If TypeOfVersion = "0" Then
            ' MAX over the grouped name column returns each employee name once.
            sdaPeople.SelectCommand.CommandText = "SELECT max(tblSprPeople.fldFio) as fldFio FROM ((((tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm) INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & sAdd & ""
        End If
        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.CommandText = "SELECT max(tblSprPeople.fldFio) as fldFio FROM tblSprProgramms INNER JOIN tblProgramms ON tblSprProgramms.fldKodProgramm = tblProgramms.fldKodProgramm INNER JOIN tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1) " & sAdd & ""

        End If

        If s_p <> s Then
            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.CommandText = sdaSQLPeople.SelectCommand.CommandText + " AND (tblSprProgramms.fldNameProg = '" + s_p + "') "

            End If
        End If

        If s_f <> s Then
            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.CommandText = sdaSQLPeople.SelectCommand.CommandText + " AND (tblSprFirm.fldName = '" + s_f + "') "
            End If
        End If

        If s_sh <> s Then
            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "
            End If
            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.CommandText = sdaSQLPeople.SelectCommand.CommandText + " AND (tblSprShop.fldName = '" + s_sh + "') "

            End If
        End If

        If s_si <> s Then
            If TypeOfVersion = "0" Then
                sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "
            End If

            If TypeOfVersion = "1" Then
                sdaSQLPeople.SelectCommand.CommandText = sdaSQLPeople.SelectCommand.CommandText + " AND (tblSite.fldNameSite = '" + s_si + "') "

            End If
        End If

        ' GROUP BY closes the single half before Fill.
        If TypeOfVersion = "0" Then
            sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText + " GROUP BY tblSprPeople.fldFio"
            sdaPeople.Fill(Ds_repo_seleProgPeople1, "tblSprPlace")
        End If

        If TypeOfVersion = "1" Then
            sdaSQLPeople.SelectCommand.CommandText = sdaSQLPeople.SelectCommand.CommandText + " GROUP BY tblSprPeople.fldFio"
            sdaSQLPeople.Fill(Ds_repo_seleProgPeople1, "tblSprPlace")
        End If

        ' Like the workplace list: s, then s_s, then names from index 2. cmb_People has no change
        ' handler in this class, so selecting index 0 triggers nothing further.
        If Ds_repo_seleProgPeople1.tblSprPlace.Count > 0 Then
            cmb_People.Items.Add(s)
            cmb_People.Items.Add(s_s)
            For j = 0 To Ds_repo_seleProgPeople1.tblSprPlace.Count - 1
                cmb_People.Items.Add(Trim(Ds_repo_seleProgPeople1.tblSprPlace(j).fldFio))
            Next
            cmb_People.SelectedIndex = 0
            cmb_People.Enabled = True
        Else
            ' No employees found: the list stays empty and disabled, and Button1 then runs its
            ' query only if cmb_place is enabled.
            cmb_People.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Opens the period dialog modally. EnablePeriod is cleared before and after, so only a value
    ''' set while the dialog is shown counts. When set, the chosen bounds are copied into the
    ''' pickers and t_dx1 is checked; value changes raise ValueChanged and reload the programs.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        EnablePeriod = False
        Dim frmPeriod As New frmPeriod
        frmPeriod.ShowDialog(Me)
        ' The dialog is disposed as soon as ShowDialog returns; its result travels through the
        ' shared EnablePeriod, d_x1Per and d_x2Per rather than through the form.
        frmPeriod.Dispose()
        If EnablePeriod Then
            Me.t_dx1.Value = d_x1Per
            Me.t_dx1.Checked = True
            Me.t_dx2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    ''' <summary>
    ''' Jumps to a program by part of its name. The search dialog signals success through
    ''' pEnableSeekValue and passes the text in PSeekValue; the search ignores case and picks the
    ''' first item containing the text, which raises the cascade from firms down.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_prog.Items.Count - 1
                    ' Items are scanned from index 0, so the s entry is tested too; in English
                    ' mode searching "al" selects "All" before any real name. If the match is
                    ' already selected, the index does not change and no list below is refreshed.
                    If cmb_prog.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_prog.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                ' No match leaves the current selection as it is and shows a notice.
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same substring search over the firm list; a match raises cmb_firm_SelectedIndexChanged and
    ''' refreshes shops and the lists below them.
    ''' </summary>
    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_firm.Items.Count - 1
                    If cmb_firm.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_firm.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same search over shops; a match refreshes sites, workplaces and employees.
    ''' </summary>
    Private Sub btn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_shop.Items.Count - 1
                    If cmb_shop.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_shop.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same search over sites; a match refreshes workplaces and employees.
    ''' </summary>
    Private Sub btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_site.Items.Count - 1
                    If cmb_site.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_site.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same search over workplaces, including the s and s_s entries; the list's change handler is
    ''' empty, so a match only changes what Button1 reads.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_place.Items.Count - 1
                    If cmb_place.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_place.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same search over employees; a match only changes the person filter Button1 applies to the
    ''' employee half.
    ''' </summary>
    Private Sub btn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Click
        pEnableSeekValue = False
        Dim frmSeekValue As New frmSeekValue
        frmSeekValue.ShowDialog()
        If pEnableSeekValue Then
            pEnableSeekValue = False
            Dim s_seek As String = PSeekValue
            If s_seek <> "" Then
                Dim fi, i As Integer
                fi = False
                For i = 0 To Me.cmb_People.Items.Count - 1
                    If cmb_People.Items(i).ToString.ToUpper.IndexOf(s_seek.ToUpper) >= 0 Then
                        cmb_People.SelectedIndex = i
                        fi = True
                        Exit For
                    End If
                Next
                If fi = False Then
                    MsgBox("Значение поля не найдено.", 64, "Внимание ...")
                End If
            End If
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep3)
    End Sub

    ''' <summary>
    ''' Each change of the lower date reloads programs and restarts the cascade, so every list
    ''' returns to its first entry.
    ''' </summary>
    Private Sub t_dx1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_dx1.ValueChanged
        init_prog()
    End Sub

    ''' <summary>
    ''' Same for the upper date: programs are reloaded and every lower selection is reset.
    ''' </summary>
    Private Sub t_dx2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_dx2.ValueChanged
        init_prog()
    End Sub

End Class
