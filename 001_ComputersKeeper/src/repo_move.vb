' Builds a device-movement history report for a date range, shows it in a Crystal Reports viewer,
' and offers a menu command that exports the same data to an Excel template. On construction,
' init_comp first picks the label language. It then fills Ds_repo_move1 with placements inside the
' range plus every movement row, and Ds_repo_move_dev1 with each device's current location.
' TypeOfVersion decides the data path: "0" uses the sdaHis/sdaDev/sdaAll adapters, "1" uses SQL
' Server adapters created here. Each query is a UNION ALL of three branches, joined through
' tblSprPlace, tblSprPeople and tblSprDepot, that emit the same column order so one layout can
' read them. MenuItem1_Click reads the datasets init_comp filled, so it relies on the constructor
' having completed.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Each label field below has the same name as a string parameter of rp_move or its subreports and
''' is sent under that name, so renaming a field also means changing the matching app_par or
''' app_par_sub call and the report parameter.
''' </summary>
Public Class repo_move
    Inherits Computers_Keeper.parent_repo
    ''' <summary>
    ''' These defaults are the Russian texts; init_comp overwrites them with English ones only when
    ''' Lang is "2", so any other Lang value keeps these.
    ''' </summary>
    Private s1 As String = "История движения устройств"
    Private s2 As String = "Лист"
    Private s3 As String = "Организация, рабочее место, сотрудник, склад"
    ''' <summary>
    ''' s3 and s4 are comma-separated heading texts that the report receives whole, as single
    ''' parameters.
    ''' </summary>
    Private s4 As String = "устройство, сер.№, инв.№, дата установки, кто устанавливал, причина установки, состояние "
    Private s5 As String = "Подпись"
    Private s6 As String = "Дата"
    ''' <summary>
    ''' s7 and s8 end with a separator ("-" or ": ") because the report shows them directly in front
    ''' of a name.
    ''' </summary>
    Private s7 As String = "Склад-"
    Private s8 As String = "Раб.место: "
    ''' <summary>
    ''' s14, s15 and s16 carry a space on each side because they sit between other text fragments.
    ''' </summary>
    Private s14 As String = " инв.№ "
    Private s15 As String = " сер.№ "
    Private s16 As String = " уст. "
    ''' <summary>
    ''' s17 and s18 are the period wording, sent as parameters alongside the raw bound strings
    ''' d_x1_r and d_x2_r.
    ''' </summary>
    Private s17 As String = "за период с"
    Private s18 As String = "по"
    ''' <summary>
    ''' s30 and s31 are sent through app_par_sub to a named subreport rather than to the main
    ''' report; s31 is also written into the Excel export as the row that opens a device's
    ''' current-location block.
    ''' </summary>
    Private s30 As String = "Дата установки, состояние, лицо произв. установку, причина установки, место нахождения, примечание"
    Private s31 As String = "Текущее нахождение"

    ''' <summary>
    ''' odc1 is built from S_Con1 only when TypeOfVersion is "1", and it stays Nothing otherwise.
    ''' The three SQL adapters share it. DataAdapter.Fill opens a closed connection and closes it
    ''' again, so nothing here opens it explicitly.
    ''' </summary>
    Private odc1 As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Only for TypeOfVersion "1": sdaSQLHis loads placements inside the date range, sdaSQLDev
    ''' loads movement rows for all devices, and sdaSQLAll loads each device's current location. All
    ''' three stay Nothing on the other path.
    ''' </summary>
    Private sdaSQLHis As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLDev As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLAll As System.Data.SqlClient.SqlDataAdapter
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder
    Private cb2 As System.Data.SqlClient.SqlCommandBuilder
    Private cb3 As System.Data.SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' init_comp sets Me.Text, fills the datasets and assigns rv1, so it has to run after
    ''' InitializeComponent has created them. All data loading and report binding therefore happens
    ''' once per form instance, during construction.
    ''' </summary>
    Sub New()

        ' Этот вызов требуется для конструктора форм Windows.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова процедуры InitializeComponent().
        init_comp()
    End Sub

    ''' <summary>
    ''' Runs in a fixed order: labels first, then connections and adapters, then the lower and upper
    ''' date bounds, then the three fills on the selected path, and finally report binding. The
    ''' report and the export both read what the fills leave in Ds_repo_move1 and Ds_repo_move_dev1.
    ''' </summary>
    Private Sub init_comp()
        ' Only the value "2" switches to English. The English texts must stay in the same fields
        ' because the parameter calls below send fields, not literals.
        If Lang = "2" Then
            Me.Text = "History of motion"
            s1 = "History of motion of devices"
            s2 = "Page"
            s3 = "Firm, workplace, employee, warehouse"
            s4 = "The device, sn.N, in.N, date setting, who established, reason of setting, state"
            s5 = "Signature"
            s6 = "Date"
            s7 = "Warehouse-"
            s8 = "Work place: "
            s14 = " inv.N "
            s15 = " ser.N "
            s16 = " set. "
            s17 = "for period with"
            s18 = "on"

            s30 = "Placing date, state, employee effecting placing, cause of placing, location, note"
            s31 = "Streaming finding"
        End If


        ' Set on both paths, before TypeOfVersion is tested.
        odc.ConnectionString = S_Con
        ' The SQL Server path creates its own connection and adapters here. The "0" path uses the
        ' existing sdaHis, sdaDev and sdaAll instead.
        If TypeOfVersion = "1" Then
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)

            ' This first command text holds only the workplace branch. Before Fill it is replaced
            ' by the full three-branch text, and the parameters added next survive that
            ' replacement, because assigning CommandText does not clear Parameters.
            sdaSQLHis = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSite.fldKodSite as fldKodSite, tblSprShop.fldKodShop as fldKodShop, tblSprFirm.fldKodFirm as fldKodFirm, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite=tblSite.fldKodSite INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1)", odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLHis)
            ' There are six named parameters, one pair per UNION branch. @fldDatePlacing,
            ' @fldDatePlacing2 and @fldDatePlacing4 are the lower bounds; @fldDatePlacing1,
            ' @fldDatePlacing3 and @fldDatePlacing5 are the upper bounds. The three pairs always
            ' receive the same two dates.
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing", System.Data.SqlDbType.DateTime)
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing1", System.Data.SqlDbType.DateTime)
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing2", System.Data.SqlDbType.DateTime)
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing3", System.Data.SqlDbType.DateTime)
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing4", System.Data.SqlDbType.DateTime)
            sdaSQLHis.SelectCommand.Parameters.Add("@fldDatePlacing5", System.Data.SqlDbType.DateTime)


            ' This text lists the tables with no join condition, but it is replaced entirely
            ' before sdaSQLDev.Fill runs.
            sdaSQLDev = New System.Data.SqlClient.SqlDataAdapter("SELECT tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblSprPlace.fldName AS fldNamePlace, tblSprPeople.fldFio AS fldFio, tblSprPlace.fldAdr AS fldAdr, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldNetName AS fldNetName, tblHistoryMove.fldKodDevice, tblHistoryMove.fldNote FROM tblHistoryMove, tblSprPeople, tblSite, tblSprFirm, tblSprState, tblSprPlacing, tblSprShop, tblSprDepot, tblSprPlace ", odc1)
            cb2 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLDev)

            ' This text is likewise replaced by the three-branch current-location query before
            ' sdaSQLAll.Fill runs.
            sdaSQLAll = New System.Data.SqlClient.SqlDataAdapter("SELECT tblDevice.fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodDevice AS fldKodDevice, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprPlacing.fldKodPlacing, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType FROM tblDevice, tblSprPlacing, tblSprState, tblSprType, tblSprFirm, tblSprPlace, tblSprShop, tblSite, tblSprModel, tblSprSupplier ", odc1)
            cb3 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLAll)
        End If
        ' Whitespace-only input counts as empty. For example, d_x1_r = "   " trims to "", so the
        ' else branch puts d_Def into all three lower-bound parameters.
        If Trim(d_x1_r) <> "" Then 'или в БД пустой datetime попадает, а на входе даты нету
            If TypeOfVersion = "0" Then
                ' The ? markers in the command text carry no names, so the parameters bind by
                ' position. Each branch writes ">= ?" and then "<= ?", so Param1, Param3 and
                ' Param5 are the lower bounds and Param2, Param4 and Param6 are the upper bounds.
                sdaHis.SelectCommand.Parameters("Param1").Value = CDate(d_x1_r)
                sdaHis.SelectCommand.Parameters("Param3").Value = CDate(d_x1_r)
                sdaHis.SelectCommand.Parameters("Param5").Value = CDate(d_x1_r)
            End If
            If TypeOfVersion = "1" Then
                ' CDate throws InvalidCastException when the trimmed text is not a date in the
                ' current culture. A non-empty d_x1_r must therefore parse.
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1_r.Trim)
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1_r.Trim)
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1_r.Trim)

            End If
        Else
            ' d_Def goes into the same three lower-bound slots that the parsed date would have
            ' filled, so the query always has a lower bound.
            If TypeOfVersion = "0" Then
                sdaHis.SelectCommand.Parameters("Param1").Value = d_Def
                sdaHis.SelectCommand.Parameters("Param3").Value = d_Def
                sdaHis.SelectCommand.Parameters("Param5").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def

            End If
        End If
        ' The TypeOfVersion "0" path. It sets the upper bounds, builds all three command texts and
        ' fills both datasets in one block.
        If TypeOfVersion = "0" Then
            ' The upper bound has no empty check, so d_x2_r must always hold a parseable date, or
            ' CDate throws before any data is loaded.
            sdaHis.SelectCommand.Parameters("Param2").Value = CDate(d_x2_r)
            sdaHis.SelectCommand.Parameters("Param4").Value = CDate(d_x2_r)
            sdaHis.SelectCommand.Parameters("Param6").Value = CDate(d_x2_r)
            ' This is the workplace branch: history rows whose fldKodPlace matches tblSprPlace,
            ' with firm, shop and site resolved through the place. s_where1 is appended right
            ' after the closing parenthesis of the date condition, so it must be empty or continue
            ' the WHERE clause. It differs from the SQL Server text only in join parentheses,
            ' cdate() and ? markers.
            sdaHis.SelectCommand.CommandText = "SELECT tblSite.fldKodSite as fldKodSite, tblSprShop.fldKodShop as fldKodShop, tblSprFirm.fldKodFirm as fldKodFirm, tblHistoryMove.fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM ((((((((tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite=tblSite.fldKodSite) INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState WHERE (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " + s_where1
            ' This is the employee branch. UNION ALL takes column names from the first branch, so
            ' tblHistoryMove.fldKodPeople arrives under the name fldKodPlace. The employee's
            ' fldFio fills fldNamePlace and fldDol fills fldHar, which lets one report layout
            ' print both kinds of row.
            sdaHis.SelectCommand.CommandText = sdaHis.SelectCommand.CommandText + " UNION all SELECT tblSite.fldKodSite as fldKodSite, tblSprShop.fldKodShop as fldKodShop, tblSprFirm.fldKodFirm as fldKodFirm, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM ((((((((tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite=tblSite.fldKodSite) INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState  WHERE (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " + s_where2
            ' This is the warehouse branch. The code columns are filled with 'xxx' and the name
            ' columns with 'x', because a warehouse has no firm, shop or site. Only fldAdr and
            ' fldNameDepot carry real warehouse data.
            sdaHis.SelectCommand.CommandText = sdaHis.SelectCommand.CommandText + " UNION all SELECT 'xxx' as fldKodSite, 'xxx' as fldKodShop, 'xxx' as fldKodFirm, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, 'xxx' AS fldKodP, 'x' AS fldNamePlace, 'x' AS fldNetName, 'x' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'x' AS fldNameFirm,'x' AS fldNameShop, 'x' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM (((((tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot) INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState  WHERE (cdate(tblHistoryMove.fldDatePlacing) >= ?) AND (cdate(tblHistoryMove.fldDatePlacing) <= ?) " + s_where3
            ' The sort applies to the whole union and uses the first branch's column names. For
            ' example, all rows of one firm come together, then shops and sites inside it.
            ' fldKodDevice1 sorts descending inside each inventory number.
            sdaHis.SelectCommand.CommandText = sdaHis.SelectCommand.CommandText + " ORDER BY fldKodFirm, fldKodShop, fldKodSite, fldKodDepot, fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
            sdaHis.Fill(Ds_repo_move1)
            ' No date filter is applied here, so every movement row of every device is loaded, and
            ' the export later picks a device's rows by fldKodDevice. Columns that do not apply to
            ' a branch are ' '; after Trim they become "", which is how MenuItem1_Click tells the
            ' three kinds of row apart.
            sdaDev.SelectCommand.CommandText = "SELECT  cdate(tblHistoryMove.fldDatePlacing) as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprPlace.fldAdr AS fldAdr, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldNetName as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, tblSprPlace.fldName AS fldNamePlace, ' ' AS fldFio FROM (((((tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite=tblSite.fldKodSite) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            sdaDev.SelectCommand.CommandText = sdaDev.SelectCommand.CommandText + " UNION all SELECT cdate(tblHistoryMove.fldDatePlacing) as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprPeople.fldAdr AS fldAdr, ' ' AS fldHar, tblSprPeople.fldNetName as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, ' ' AS fldNamePlace, tblSprPeople.fldFio AS fldFio FROM (((((tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite=tblSite.fldKodSite) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            sdaDev.SelectCommand.CommandText = sdaDev.SelectCommand.CommandText + " UNION all SELECT cdate(tblHistoryMove.fldDatePlacing) as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprDepot.fldAdr AS fldAdr, ' ' AS fldHar, ' ' as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, ' ' AS fldNameFirm, ' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, ' ' AS fldNamePlace, ' ' AS fldFio FROM ((tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot) INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing) INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            ' x holds the placing date, so ascending order gives a chronological history. The
            ' export sorts by the same column again when it selects rows.
            sdaDev.SelectCommand.CommandText = sdaDev.SelectCommand.CommandText + " ORDER BY  x"
            sdaDev.Fill(Ds_repo_move1)

            ' Current location is read from tblDevice itself, not from the history. The workplace
            ' branch resolves firm, shop and site through tblDevice.fldKodPlace.
            sdaAll.SelectCommand.CommandText = "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM ((((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing "
            ' The employee branch reuses the place-named columns for the person's data and takes
            ' Expr1 from tblSprPeople.fldKodPlace.
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM ((((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing "
            ' The warehouse branch returns the real tblSprDepot.fldName in fldNameDepot, while the
            ' other two branches return 'xxx' there. The export's current-location block relies on
            ' that difference.
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, 'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, 'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM (((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  "
            ' This fills the subreport's dataset. The SQL path fills the same dataset under the
            ' explicit table name "tblDevice".
            sdaAll.Fill(Ds_repo_move_dev1)


        End If
        ' The SQL Server path. The three upper-bound parameters all receive the same trimmed,
        ' converted d_x2_r.
        If TypeOfVersion = "1" Then
            sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2_r.Trim)
            sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2_r.Trim)
            sdaSQLHis.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2_r.Trim)


            ' This is the same three-branch layout as the other path, written with unparenthesised
            ' joins and named parameters. Each branch checks its own parameter pair. s_where1,
            ' s_where2 and s_where3 are appended in the same positions, so the same filter
            ' fragments work on both paths.
            sdaSQLHis.SelectCommand.CommandText = "SELECT tblSite.fldKodSite as fldKodSite, tblSprShop.fldKodShop as fldKodShop, tblSprFirm.fldKodFirm as fldKodFirm, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite=tblSite.fldKodSite INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing1) " + s_where1
            ' Unlike the other path, this branch keeps tblHistoryMove.fldKodPlace and fldKodPeople
            ' as two separate columns, in the same positions as in the first branch.
            sdaSQLHis.SelectCommand.CommandText = sdaSQLHis.SelectCommand.CommandText + " UNION all SELECT tblSite.fldKodSite as fldKodSite, tblSprShop.fldKodShop as fldKodShop, tblSprFirm.fldKodFirm as fldKodFirm,tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite=tblSite.fldKodSite INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState  WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing2) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing3) " + s_where2
            ' The warehouse branch has the same 'xxx' and 'x' fillers as on the other path. Only
            ' the address and the warehouse name come from tblSprDepot.
            sdaSQLHis.SelectCommand.CommandText = sdaSQLHis.SelectCommand.CommandText + " UNION all SELECT 'xxx' as fldKodSite, 'xxx' as fldKodShop, 'xxx' as fldKodFirm, tblHistoryMove.fldKodPlace, tblHistoryMove.fldKodPeople, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprModel.fldNameModel, tblSprType.fldNameType, 'xxx' AS fldKodP, 'x' AS fldNamePlace, 'x' AS fldNetName, 'x' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'x' AS fldNameFirm,'x' AS fldNameShop, 'x' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, tblHistoryMove.fldKodPeople AS fldKodPeople, tblHistoryMove.fldKodDepot AS fldKodDepot, tblDevice.fldKodDevice1 AS fldKodDevice1, tblSprPlacing.fldName AS fldNamePlacing, tblDevice.fldKodDevice AS fldKodDevice FROM tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot INNER JOIN tblDevice ON tblHistoryMove.fldKodDevice=tblDevice.fldKodDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState  WHERE (tblHistoryMove.fldDatePlacing >= @fldDatePlacing4) AND (tblHistoryMove.fldDatePlacing <= @fldDatePlacing5) " + s_where3
            sdaSQLHis.SelectCommand.CommandText = sdaSQLHis.SelectCommand.CommandText + " ORDER BY fldKodFirm, fldKodShop, fldKodSite, fldKodDepot, tblHistoryMove.fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
            ' The table name is given explicitly, so rows land in the typed tblDevice table that
            ' the report's first table and the export loop read.
            sdaSQLHis.Fill(Ds_repo_move1, "tblDevice")
            ' x is the raw fldDatePlacing here, with no conversion, and the same ' ' fillers mark
            ' the columns that do not apply to a branch.
            sdaSQLDev.SelectCommand.CommandText = "SELECT  tblHistoryMove.fldDatePlacing as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprPlace.fldAdr AS fldAdr, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldNetName as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, tblSprPlace.fldName AS fldNamePlace, ' ' AS fldFio FROM tblHistoryMove INNER JOIN tblSprPlace ON tblHistoryMove.fldKodPlace=tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite=tblSite.fldKodSite INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            sdaSQLDev.SelectCommand.CommandText = sdaSQLDev.SelectCommand.CommandText + " UNION all SELECT tblHistoryMove.fldDatePlacing as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprPeople.fldAdr AS fldAdr, ' ' AS fldHar, tblSprPeople.fldNetName as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, ' ' AS fldNameDepot, ' ' AS fldNamePlace, tblSprPeople.fldFio AS fldFio FROM tblHistoryMove INNER JOIN tblSprPeople ON tblHistoryMove.fldKodPeople=tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPeople.fldKodSite=tblSite.fldKodSite INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            sdaSQLDev.SelectCommand.CommandText = sdaSQLDev.SelectCommand.CommandText + " UNION all SELECT tblHistoryMove.fldDatePlacing as x, tblHistoryMove.fldNote, tblHistoryMove.fldKodDevice, tblSprDepot.fldAdr AS fldAdr, ' ' AS fldHar, ' ' as fldNetName, tblHistoryMove.fldDatePlacing, tblHistoryMove.fldFioPlacing, tblSprState.fldName AS fldNameState, tblSprPlacing.fldName AS fldNamePlacing, ' ' AS fldNameFirm, ' ' AS fldNameShop, ' ' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, ' ' AS fldNamePlace, ' ' AS fldFio FROM tblHistoryMove INNER JOIN tblSprDepot ON tblHistoryMove.fldKodDepot=tblSprDepot.fldKodDepot INNER JOIN tblSprPlacing ON tblHistoryMove.fldKodPlacing=tblSprPlacing.fldKodPlacing INNER JOIN tblSprState ON tblHistoryMove.fldKodState=tblSprState.fldKodState "
            sdaSQLDev.SelectCommand.CommandText = sdaSQLDev.SelectCommand.CommandText + " ORDER BY  x"
            ' This loads the typed tblHistoryMove table, which the export searches per device.
            sdaSQLDev.Fill(Ds_repo_move1, "tblHistoryMove")
            ' Current-location query for SQL Server; it returns the same columns in the same order
            ' as the sdaAll text.
            sdaSQLAll.SelectCommand.CommandText = "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing "
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing "
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, 'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, 'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  "
            ' This fills the typed tblDevice table in Ds_repo_move_dev1, which both the subreport
            ' and the current-location block of the export read.
            sdaSQLAll.Fill(Ds_repo_move_dev1, "tblDevice")


        End If

        ' rp_move is the report class. Its subreport "r2" is opened so that it can be given a
        ' separate data source.
        Dim rptDoc As rp_move = New rp_move
        Dim rptDoc_Sub As New ReportDocument
        rptDoc_Sub = rptDoc.OpenSubreport("r2") ' the name of the sub report in the parent


        ' These three holders are passed ByRef into every app_par and app_par_sub call and are
        ' replaced on each call, so no value carries over from one parameter to the next.
        Dim crParameterDiscreteValue As ParameterDiscreteValue
        Dim crParameterFieldDefinition As ParameterFieldDefinition
        Dim crParameterValues As ParameterValues


        'Specify report's datasource
        rptDoc.Database.Tables(0).SetDataSource(Me.Ds_repo_move1) 'for main report
        ' The main report reads the range history, and the subreport reads current locations. Only
        ' table 0 of each receives a data source.
        rptDoc_Sub.Database.Tables(0).SetDataSource(Me.Ds_repo_move_dev1)

        ' Each call sets one string parameter whose name must exist in rp_move. The order of the
        ' calls does not matter because each one targets a different name.
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s1", s1, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s2", s2, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s3", s3, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s4", s4, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s5", s5, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s6", s6, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s7", s7, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s8", s8, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s14", s14, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s15", s15, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s16", s16, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s17", s17, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "s18", s18, crParameterValues, rptDoc)
        ' The bounds go to the report as the raw strings. When d_x1_r is blank, the report
        ' receives that blank text even though the query used d_Def.
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "d_x1_r", d_x1_r, crParameterValues, rptDoc)
        Call app_par(crParameterDiscreteValue, crParameterFieldDefinition, "d_x2_r", d_x2_r, crParameterValues, rptDoc)
        'sub report
        Call app_par_sub(crParameterDiscreteValue, crParameterFieldDefinition, "s30", s30, crParameterValues, rptDoc, "r1")
        ' app_par_sub takes the subreport name as an extra argument; s30 is addressed to "r1" and
        ' s31 to "r2".
        Call app_par_sub(crParameterDiscreteValue, crParameterFieldDefinition, "s31", s31, crParameterValues, rptDoc, "r2")

        'Display report
        rv1.ReportSource = rptDoc
        ' Only the viewer's side tool panel is switched off; the report itself is shown through
        ' rv1.ReportSource.
        rv1.ToolPanelView = ToolPanelViewType.None

    End Sub
    ''' <summary>
    ''' Looks up the parameter by name in the main report's DataDefinition and wraps v in a new
    ''' discrete value. It adds that value to the field's existing CurrentValues and applies the
    ''' set. Because the value is added rather than replacing the set, calling it twice with the
    ''' same name leaves two values on the field.
    ''' </summary>
    Private Sub app_par(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_move)
        d = New ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)

    End Sub
    ''' <summary>
    ''' Works like app_par, but the ParameterFields(name, rname) lookup searches the parameter
    ''' inside the subreport named rname rather than the main report.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_move, ByVal rname As String)
        d = New ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)

    End Sub

    ''' <summary>
    ''' Builds an off-screen five-column ListView from the filled datasets. For each device row in
    ''' range it adds a header line, then its full movement history, then its current location, and
    ''' hands the list to Export_At_Excel.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The ListView is never added to the form. It only carries the rows, in order, to the
        ' export routine.
        Dim ListsV As New System.Windows.Forms.ListView ' list for export
        ListsV.View = View.Details
        Dim amas(,) As String
        Dim k As Integer
        Dim rowsDev As System.Data.DataRow() ' массив строк в выборке
        Dim Key As String
        Dim Key_sost As String
        Dim str2_tp, str3_tp, str4_tp, str6_tp, str7_tp, str_dev_tp As String
        Dim fldNameDepot1, NamePlace As String
        Dim nam_first, nam_third, sostav_loc_fn, str_loc_tp As String
        Dim lvi As ListViewItem
        Dim r As Integer
        ' lstWorks is one reused array whose five slots become the five columns. Slots 0 to 2 keep
        ' the device header values while slot 3 changes, so each history and location line repeats
        ' the device's location, address and description.
        Dim lstWorks(4) As String
        ' Five unnamed, left-aligned columns, each 100 pixels wide.
        ListsV.Columns.Add("", 100, HorizontalAlignment.Left)
        ListsV.Columns.Add("", 100, HorizontalAlignment.Left)
        ListsV.Columns.Add("", 100, HorizontalAlignment.Left)
        ListsV.Columns.Add("", 100, HorizontalAlignment.Left)
        ListsV.Columns.Add("", 100, HorizontalAlignment.Left)


        Dim app, ust, adr, sost As String
        ' Rows are visited in the ORDER BY order of the range query, so the export groups them by
        ' firm, shop, site, warehouse and place.
        For Each rowF As DataRow In Me.Ds_repo_move1.tblDevice
            ' Two candidate texts for column 0 are built: a warehouse line and a firm-shop-site
            ' line. Which one is used is chosen just below.
            fldNameDepot1 = " Склад: " & Trim(rowF("fldNameDepot")) & ", " & Trim(rowF("fldAdr"))
            NamePlace = Trim(rowF("fldNameFirm")) & "-" & Trim(rowF("fldNameShop")) & "-" & Trim(rowF("fldNameSite"))
            app = rowF("fldKodDepot").ToString
            ' fldKodDepot equal to "xxx" selects the firm-shop-site text; any other value selects
            ' the warehouse text.
            If app = "xxx" Then
                ust = NamePlace
            Else
                ust = fldNameDepot1
            End If


            ' An address is built only when fldKodDepot is "xxx". The " Раб. место: " prefix is
            ' added only when fldKodPeople is also "xxx"; otherwise the column stays "".
            adr = IIf(rowF("fldKodDepot") = "xxx", _
                      IIf(rowF("fldKodPeople") = "xxx", " Раб. место: ", "") + Trim(rowF("fldNamePlace")) + ", " + Trim(rowF("fldHar")) + ", " + Trim(rowF("fldAdr")) + ", " + Trim(rowF("fldNetName")), "")
            ' NamePlace is reused for the number part. For example, inventory "123" with an empty
            ' serial gives " Инв.№ 123", and if both are empty the text is "".
            NamePlace = IIf(Trim(rowF("fldInvNom")) <> "", " Инв.№ " & Trim(rowF("fldInvNom")), "") + _
                 IIf(Trim(rowF("fldSerNom")) <> "", " Сер.№ " & Trim(rowF("fldSerNom")), "")
            ' Only the first 10 characters of the date's string form are kept. For example,
            ' "05.03.2010 0:00:00" under a day-first culture becomes "05.03.2010".
            sost = " Уст. " & Trim(rowF("fldDatePlacing").ToString.Substring(0, 10)) & " " & Trim(rowF("fldFioPlacing")) & "-" & Trim(rowF("fldNamePlacing")) & "-" & Trim(rowF("fldNameState"))

            ' Rows whose fldKodDevice1 is not "xxx" are indented by five spaces. A row with type
            ' "Printer" and model "M1" reads "     Printer ( M1 ) Инв.№ 123 Уст. ...".
            str4_tp = IIf(rowF("fldKodDevice1") <> "xxx", "     ", "") + Trim(rowF("fldNameType")) + " ( " + Trim(rowF("fldNameModel")) + " ) " + NamePlace + sost
            lstWorks(0) = ust
            lstWorks(1) = adr
            lstWorks(2) = str4_tp
            ' The header row leaves columns 3 and 4 empty; history lines fill column 3 below.
            lstWorks(3) = ""
            lstWorks(4) = ""
            lvi = New System.Windows.Forms.ListViewItem(lstWorks)
            ListsV.Items.Add(lvi)

            ' The filter compares fldKodDevice as a quoted string. Sorting by "x" returns the
            ' device's movements in date order.
            Key = "fldKodDevice = '" + rowF("fldKodDevice") + "'"
            'находим все уст-ки по этому уст-ву
            Key_sost = "x"
            ' Only current (non-deleted) rows are returned. An empty result adds no history lines
            ' for that device.
            rowsDev = Me.Ds_repo_move1.tblHistoryMove.Select(Key, Key_sost, DataViewRowState.CurrentRows)
            If rowsDev.Length > 0 Then
                For k = 0 To rowsDev.Length - 1
                    ' Three versions of the line are built: a warehouse version (str2_tp), a
                    ' workplace version (str6_tp) and an employee version (str7_tp). All three
                    ' start with the date, state, installer and reason.
                    sost = Trim(rowsDev(k)("fldDatePlacing").ToString.Substring(0, 10)) & " " & Trim(rowsDev(k)("fldNameState")) & " " & Trim(rowsDev(k)("fldFioPlacing")) & " " & Trim(rowsDev(k)("fldNamePlacing"))
                    str2_tp = sost & "  " & Trim(rowsDev(k)("fldNameDepot")) & ", " & Trim(rowsDev(k)("fldAdr")) & "  " & Trim(rowsDev(k)("fldNote"))
                    app = Trim(rowsDev(k)("fldNameFirm")) & "-" & Trim(rowsDev(k)("fldNameShop")) & "-" & Trim(rowsDev(k)("fldNameSite"))
                    str6_tp = sost & "  " & app & "-" & Trim(rowsDev(k)("fldNamePlace")) & ", " & Trim(rowsDev(k)("fldHar")) & ", " & Trim(rowsDev(k)("fldAdr")) & ", " & Trim(rowsDev(k)("fldNetName")) & "  " & Trim(rowsDev(k)("fldNote"))
                    str7_tp = sost & "  " & app & "-" & Trim(rowsDev(k)("fldFio")) & ", " & Trim(rowsDev(k)("fldHar")) & ", " & Trim(rowsDev(k)("fldAdr")) & ", " & Trim(rowsDev(k)("fldNetName")) & "  " & Trim(rowsDev(k)("fldNote"))
                    ' The ' ' fillers from the movement query trim to "". A blank fldFio therefore
                    ' means a workplace row, and a filled one means an employee row.
                    If Trim(rowsDev(k)("fldFio")) = "" Then
                        str3_tp = str6_tp
                    Else
                        str3_tp = str7_tp
                    End If
                    ' A non-blank fldNameDepot wins over both. For example, a warehouse row has
                    ' fldNameDepot "Main" and fldFio ' ', so str2_tp is used.
                    If Trim(rowsDev(k)("fldNameDepot")) = "" Then
                        str_dev_tp = str3_tp
                    Else
                        str_dev_tp = str2_tp
                    End If

                    ' Only column 3 differs between history lines; the ListViewItem takes the
                    ' array's current values when it is created.
                    lstWorks(3) = str_dev_tp

                    lvi = New System.Windows.Forms.ListViewItem(lstWorks)
                    ListsV.Items.Add(lvi)
                Next

            End If
            'Текущее нахождение
            lstWorks(3) = s31 ' "Текущее нахождение"
            ' The same device key is used again, this time against the current-location dataset.
            Key = "fldKodDevice = '" + rowF("fldKodDevice") + "'"
            'находим все уст-ки по этому уст-ву
            Key_sost = ""
            ' The current-location query uses inner joins, so a device without matching reference
            ' rows returns nothing, and then neither the s31 heading nor any location line is
            ' written.
            rowsDev = Me.Ds_repo_move_dev1.tblDevice.Select(Key, Key_sost, DataViewRowState.CurrentRows)
            If rowsDev.Length > 0 Then
                ' The heading line carries s31 in column 3 and is added only when at least one
                ' location row exists.
                lvi = New System.Windows.Forms.ListViewItem(lstWorks)
                ListsV.Items.Add(lvi)
                For k = 0 To rowsDev.Length - 1
                    ' Two candidate texts are built: a warehouse name with its address, and a
                    ' firm-shop-site path with place details.
                    nam_first = Trim(rowsDev(k)("fldNameDepot")) & ", " & Trim(rowsDev(k)("fldAdr"))
                    nam_third = Trim(rowsDev(k)("fldNameFirm")) & "-" & Trim(rowsDev(k)("fldNameShop")) & "-" & Trim(rowsDev(k)("fldNameSite"))
                    sostav_loc_fn = nam_third & "  " & Trim(rowsDev(k)("fldNamePlace")) & ", " & _
                                    Trim(rowsDev(k)("fldHar")) & ", " & _
                                    Trim(rowsDev(k)("fldAdr")) & ", " & _
                                    Trim(rowsDev(k)("fldNetName"))
                    app = Trim(rowsDev(k)("fldNameDepot"))
                    ' The workplace and employee branches of the current-location query return
                    ' 'xxx' as fldNameDepot, so "xxx" selects the place text and a real warehouse
                    ' name selects the warehouse text.
                    If app = "xxx" Then
                        str_loc_tp = sostav_loc_fn
                    Else
                        str_loc_tp = nam_first
                    End If

                    ' Column 3 now holds the location text; columns 0 to 2 still repeat the device
                    ' header.
                    lstWorks(3) = str_loc_tp

                    lvi = New System.Windows.Forms.ListViewItem(lstWorks)
                    ListsV.Items.Add(lvi)
                Next
            End If
        Next


        ' r is the highest index rather than a count: ReDim amas(3, 4) gives 4 rows and 5 columns.
        ' Only columns 0 and 4 are filled; the rest stay Nothing.
        r = 3
        ReDim amas(r, 4)
        amas(0, 0) = "SeleZag"
        amas(0, 4) = "0"
        amas(1, 0) = "NamePlace"
        amas(1, 4) = "1"
        amas(2, 0) = "Model"
        amas(2, 4) = "2"
        amas(3, 0) = "Zag"
        amas(3, 4) = "3"


        Cursor = Windows.Forms.Cursors.WaitCursor
        ' The export receives the header table, the template name, the sheet name, the filled
        ' ListView and the remaining settings in one call. The wait cursor covers the whole
        ' export.
        Export_At_Excel(amas, r, "Move.xlt", "List", ListsV, 15, 15, True, False)

        ' This restores the normal cursor once Export_At_Excel returns.
        Cursor = Windows.Forms.Cursors.Default
    End Sub
End Class
