''' <summary>
''' Builds a device report for the chosen date range, shows it in a viewer and exports it to Excel
''' on request. All work happens during construction in init_comp. It picks label texts by Lang,
''' then, by TypeOfVersion, either reuses the form's odc, sdaModel and sdaDevice (type "0") or
''' builds SqlClient adapters on S_Con1 (type "1"). A grouped summary query fills Ds_repo_deviceAll1
''' for the main report, and a three-branch detail query fills Ds_repo_deviceAllAll1 for its
''' "device" subreport. Labels and dates are then applied as report parameters before the viewer
''' gets the report; MenuItem1_Click exports the same datasets.
''' </summary>
Public Class repo_deviceAll

    Inherits parent_repo

#Region " Error handling (err)"
#End Region

#Region " app variables"
#End Region

    ''' <summary>
    ''' Default label texts, kept unless Lang is "2". s1 and s2 feed the main report's "page" and
    ''' "zag" parameters, s3–s16 feed main-report parameters of the same name, and s17–s21 feed
    ''' parameters of the "device" subreport.
    ''' </summary>
    Dim s1 As String = "Лист"
    Dim s2 As String = "Данные по устройствам"
    Dim s3 As String = "поступление за период с"
    Dim s4 As String = "установки за период с"
    Dim s5 As String = "по"
    Dim s6 As String = "Поставщик"
    Dim s7 As String = "Дата счета"
    Dim s8 As String = "№ счета"
    Dim s9 As String = "Тип (модель) устройства"
    Dim s10 As String = "Количество"
    Dim s11 As String = "Сумма"
    Dim s12 As String = "итого по счету"
    Dim s13 As String = "итого по поставщику"
    Dim s14 As String = "Всего"
    Dim s15 As String = "Подпись"
    Dim s16 As String = "Дата"
    Dim s17 As String = "Уст."
    Dim s18 As String = " Раб.место-"
    Dim s19 As String = " Склад-"
    Dim s20 As String = " инв.№ "
    Dim s21 As String = " сер.№ "

    ''' <summary>
    ''' These are created only when TypeOfVersion is "1". For any other value they stay Nothing, and
    ''' only the form's own odc, sdaModel and sdaDevice are touched.
    ''' </summary>
    Dim odc1 As System.Data.SqlClient.SqlConnection
    Dim sdaSQLModel As System.Data.SqlClient.SqlDataAdapter
    Dim sdaSQLDevice As System.Data.SqlClient.SqlDataAdapter
    Dim cb1 As System.Data.SqlClient.SqlCommandBuilder
    Dim cb2 As System.Data.SqlClient.SqlCommandBuilder

#Region " windows Forms"

    ''' <summary>
    ''' InitializeComponent must run first because init_comp uses the form's adapters, datasets and
    ''' rv1. Lang, TypeOfVersion, strWhere, the connection strings and the four date strings must
    ''' already hold their values when the form is constructed, since nothing reads them again
    ''' later.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()

        ' Only the value "2" switches to English, replacing all 21 labels and the caption. Any
        ' other value keeps the defaults and the existing caption.
        If Lang = "2" Then
            Me.Text = "Devices"
            s1 = "Page"
            s2 = "The data on devices"
            s3 = "reception for period with"
            s4 = "setting for period with"
            s5 = "on"
            s6 = "Vendor"
            s7 = "Date bill"
            s8 = "N bill"
            s9 = "Type (model) of device"
            s10 = "Quantity"
            s11 = "Sum"
            s12 = "total on bill"
            s13 = "total on vendor"
            s14 = "In all"
            s15 = "Signature"
            s16 = "Date"
            s17 = "Set."
            s18 = " Work place-"
            s19 = " Warehouse-"
            s20 = " inv.N "
            s21 = " ser.N "

        End If

        ' This is set for every version, though only the type "0" adapters run on odc.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            ' Summary query: one row per supplier, bill date, bill number, type and model, with
            ' kol counting devices and fldPrice summing their prices. For example, three devices
            ' of one model on one bill at prices 100, 100 and 150 give a single row with kol 3 and
            ' fldPrice 350. The two ? markers are the receipt-date bounds. strWhere is pasted
            ' after them and before GROUP BY, so it must be empty or begin with a connector such
            ' as AND.
            sdaModel.SelectCommand.CommandText = "SELECT tblSprModel.fldNameModel, tblSprType.fldNameType, " & _
                                   "COUNT(tblDevice.fldKodDevice) AS kol, tblDevice.fldBillNom, " & _
                                   "tblDevice.fldBillDate, tblSprSupplier.fldName, sum(tblDevice.fldPrice) AS fldPrice " & _
                                   "FROM ((tblDevice INNER JOIN tblSprSupplier ON " & _
                                   "tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                                   "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN " & _
                                   "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE " & _
                                   "(tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) " & strWhere & _
                    " GROUP BY tblSprSupplier.fldName, tblDevice.fldBillDate, tblDevice.fldBillNom, tblSprType.fldNameType, tblSprModel.fldNameModel "
        End If

        ' Type "1" uses the same summary with named @ parameters on a new connection to S_Con1.
        ' The two DateTime parameters are declared here, and their values are set further down
        ' once the dates are parsed.
        If TypeOfVersion = "1" Then
            odc1 = New System.Data.sqlClient.sqlConnection(S_Con1)
            sdaSQLModel = New System.Data.sqlClient.SqlDataAdapter("SELECT tblSprModel.fldNameModel, tblSprType.fldNameType, " & _
                    "COUNT(tblDevice.fldKodDevice) AS kol, tblDevice.fldBillNom, " & _
                    "tblDevice.fldBillDate, tblSprSupplier.fldName, sum(tblDevice.fldPrice) AS fldPrice " & _
                    "FROM tblDevice INNER JOIN tblSprSupplier ON " & _
                    "tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                    "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE " & _
                    "(tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & strWhere & _
                    " GROUP BY tblSprSupplier.fldName, tblDevice.fldBillDate, tblDevice.fldBillNom, tblSprType.fldNameType, tblSprModel.fldNameModel ", odc1)

            cb1 = New System.Data.sqlClient.SqlCommandBuilder(sdaSQLModel)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)

            ' This first text is replaced in full before the adapter is filled. The parameter list
            ' declared just below survives that replacement, because it belongs to the command
            ' object and not to its text.
            sdaSQLDevice = New system.data.sqlclient.SqlDataAdapter("SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldDatePlacing, " & _
            "tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
            "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
            "tblDevice.fldBillNom, tblDevice.fldBillDate, tblSprPlace.fldName AS fldNamePlace, " & _
            "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, " & _
            "tblSprPlace.fldAdr AS fldAdr, 'xxx' AS fldNameDepot, " & _
            "tblDevice.fldKodDevice, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace, " & _
            "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
            "tblSite.fldNameSite AS fldNameSite, tblSprFirm.fldName AS fldNameFirm, " & _
            "tblSprShop.fldName AS fldNameShop, tblDevice.fldDatePlacing AS dpl " & _
            "FROM tblDevice, tblSite, tblSprPlace, tblSprFirm, tblSprShop, tblSprType, " & _
            "tblSprModel, tblSprState, tblSprSupplier " & _
            "WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) " & strWhere, odc1)

            ' Twelve parameters are needed because each of the three UNION ALL branches in the
            ' final text uses its own four names. Branch one uses @fldDatePost, @fldDatePost1,
            ' @Param3 and @Param4; branch two uses 2, 3, 7 and 8; branch three uses 4, 5, 11 and
            ' 12.
            cb2 = New system.data.sqlclient.SqlCommandBuilder(sdaSQLDevice)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param3", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param4", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param7", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param8", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param11", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@Param12", SqlDbType.DateTime)

        End If

        ' Sets the lower receipt bound. A blank or all-space d_x1 falls back to d_Def, so an unset
        ' start date still yields a bounded range. Type "1" parses the trimmed text with CDate,
        ' while type "0" passes the string itself.
        If Trim(d_x1) <> "" Then
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = d_x1
            End If
            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters("fldDatePost").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters("@fldDatePost").Value = d_Def

            End If
        End If

        ' The upper receipt bound has no blank fallback. Under type "1", CDate on an empty d_x2
        ' raises before any fill runs, so callers must always supply an end date.
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.Parameters("fldDatePost1").Value = d_x2
            sdaModel.Fill(Ds_repo_deviceAll1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Trim)
            ' Type "1" fills the table named "tblDevice", which is the name that must match what
            ' the report reads from Tables(0).
            sdaSQLModel.Fill(Ds_repo_deviceAll1, "tblDevice")
        End If


        If TypeOfVersion = "0" Then

            ' Detail branch one covers devices tied to a work place through tblSprPlace. Shop,
            ' site and firm are reached through the place row. Because every join is INNER, a
            ' device is listed here only if all eight joined rows exist. Both receipt date and
            ' placing date must fall in their ranges, and cdate converts fldDatePlacing before it
            ' is compared.
            sdaDevice.SelectCommand.CommandText = "SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, tblSprPlace.fldName AS fldNamePlace, " & _
                    "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, " & _
                    "tblSprPlace.fldAdr AS fldAdr, 'xxx' AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "tblSite.fldNameSite AS fldNameSite, tblSprFirm.fldName AS fldNameFirm, " & _
                    "tblSprShop.fldName AS fldNameShop, cdate(tbldevice.flddateplacing) as dpl FROM (((((((tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = " & _
                    "tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                    "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                  "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON " & _
                  "tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) " & _
                  "INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE " & _
                    "(tblDevice.fldDatePost >= ?) AND " & _
                    "(tblDevice.fldDatePost <= ?) AND ((cdate(tblDevice.fldDatePlacing)>= ?) AND (cdate(tblDevice.fldDatePlacing)<= ?) ) " & strWhere

            ' Branch two covers devices tied to a person. The person's fio, position and address
            ' are placed in the place-name, fldHar and address columns, so all three branches
            ' share one column layout. The literal 'xxx' fills fldKodPlace and fldNameDepot here.
            sdaDevice.SelectCommand.CommandText += " UNION ALL SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, tblSprPeople.fldFio AS fldNamePlace, " & _
                    "tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, " & _
                    "tblSprPeople.fldAdr AS fldAdr, 'xxx' AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, 'xxx' as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "tblSite.fldNameSite AS fldNameSite, tblSprFirm.fldName AS fldNameFirm, " & _
                    "tblSprShop.fldName AS fldNameShop, cdate(tbldevice.flddateplacing) as dpl FROM (((((((tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = " & _
                    "tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                    "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                  "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON " & _
                  "tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) " & _
                  "INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE " & _
                    "(tblDevice.fldDatePost >= ?) AND " & _
                    "(tblDevice.fldDatePost <= ?) " & _
                    " AND ((cdate(tblDevice.fldDatePlacing)>=?) AND (cdate(tblDevice.fldDatePlacing)<= ? ) ) " & strWhere

            ' Branch three covers devices in a depot. Each place, site, firm and shop column is
            ' filled with 'xxx', so the column count and order match the other branches, which
            ' UNION ALL requires. UNION ALL keeps duplicates, so a device that matches more than
            ' one branch appears once per branch.
            sdaDevice.SelectCommand.CommandText += " UNION ALL SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, 'xxx' AS fldNamePlace, " & _
                    "'xxx' AS fldNetName, 'xxx' AS fldHar, " & _
                    "'xxx' AS fldAdr, tblSprDepot.fldName AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, 'xxx' as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "'xxx' AS fldNameSite, 'xxx' AS fldNameFirm, " & _
                    "'xxx' AS fldNameShop, cdate(tbldevice.flddateplacing) as dpl FROM ((((tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = " & _
                    "tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
                    "INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprState" & _
                  " ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                  " WHERE " & _
                    "(tblDevice.fldDatePost >= ?) AND " & _
                    "(tblDevice.fldDatePost <= ?) AND ((cdate(tblDevice.fldDatePlacing)>= ?) AND (cdate(tblDevice.fldDatePlacing)<= ?) ) " & strWhere

            ' A single ORDER BY after the last branch sorts the whole union. It uses the same key
            ' order as the summary's GROUP BY: supplier, bill date, bill number, type, then model.
            sdaDevice.SelectCommand.CommandText += " order BY fldNameSupplier, tblDevice.fldBillDate, tblDevice.fldBillNom, tblSprType.fldNameType, tblSprModel.fldNameModel "

        End If
        If TypeOfVersion = "1" Then

            ' These are the same three branches for type "1", without the cdate conversion. They
            ' use distinct parameter names per branch, as declared earlier. strWhere is appended
            ' to every branch, so its filter applies to places, people and depots alike.
            sdaSQLDevice.SelectCommand.CommandText = "SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, tblSprPlace.fldName AS fldNamePlace, " & _
                    "tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, " & _
                    "tblSprPlace.fldAdr AS fldAdr, 'xxx' AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "tblSite.fldNameSite AS fldNameSite, tblSprFirm.fldName AS fldNameFirm, " & _
                    "tblSprShop.fldName AS fldNameShop, tbldevice.flddateplacing as dpl FROM tblDevice " & _
                    "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                    "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                    "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON " & _
                    "tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON " & _
                    "tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                    "tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN " & _
                    "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm WHERE " & _
                    "(tblDevice.fldDatePost >= @fldDatePost) AND " & _
                    "(tblDevice.fldDatePost <= @fldDatePost1) AND (tblDevice.fldDatePlacing>= @Param3) AND (tblDevice.fldDatePlacing<= @Param4 ) " & strWhere

            sdaSQLDevice.SelectCommand.CommandText += " UNION ALL SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, tblSprPeople.fldFio AS fldNamePlace, " & _
                    "tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, " & _
                    "tblSprPeople.fldAdr AS fldAdr, 'xxx' AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, 'xxx' as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "tblSite.fldNameSite AS fldNameSite, tblSprFirm.fldName AS fldNameFirm, " & _
                    "tblSprShop.fldName AS fldNameShop, tbldevice.flddateplacing as dpl FROM tblDevice " & _
                    "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                    "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                    "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " & _
                    "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                    "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN " & _
                    "tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN " & _
                    "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm WHERE " & _
                    "(tblDevice.fldDatePost >= @fldDatePost2) AND " & _
                    "(tblDevice.fldDatePost <= @fldDatePost3) " & _
                    " AND (tblDevice.fldDatePlacing>=@Param7) AND (tblDevice.fldDatePlacing<= @Param8 ) " & strWhere

            sdaSQLDevice.SelectCommand.CommandText += " UNION ALL SELECT tblDevice.fldSerNom, tblDevice.fldInvNom, " & _
                    "tblDevice.fldDatePlacing, tblSprState.fldName AS fldNameState, tblSprType.fldNameType, " & _
                    "tblSprModel.fldNameModel, tblSprSupplier.fldName AS fldNameSupplier, " & _
                    "tblDevice.fldBillNom, tblDevice.fldBillDate, 'xxx' AS fldNamePlace, " & _
                    "'xxx' AS fldNetName, 'xxx' AS fldHar, " & _
                    "'xxx' AS fldAdr, tblSprDepot.fldName AS fldNameDepot, " & _
                    "tblDevice.fldKodDevice, tblSprModel.fldKodModel, 'xxx' as fldKodPlace, " & _
                    "tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, " & _
                    "'xxx' AS fldNameSite, 'xxx' AS fldNameFirm, " & _
                    "'xxx' AS fldNameShop, tbldevice.flddateplacing as dpl FROM tblDevice " & _
                    "INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
                    "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN " & _
                    "tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                    "tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState " & _
                    "INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                    " WHERE " & _
                    "(tblDevice.fldDatePost >= @fldDatePost4) AND " & _
                    "(tblDevice.fldDatePost <= @fldDatePost5) AND (tblDevice.fldDatePlacing>= @Param11) AND (tblDevice.fldDatePlacing<= @Param12 ) " & strWhere

            sdaSQLDevice.SelectCommand.CommandText += " order BY fldNameSupplier, tblDevice.fldBillDate, tblDevice.fldBillNom, tblSprType.fldNameType, tblSprModel.fldNameModel "


        End If

        ' The receipt bounds are copied into all three branches. If any branch were left unset,
        ' its rows would be filtered by a missing value rather than the chosen range. Blank d_x1
        ' again falls back to d_Def.
        If Trim(d_x1) <> "" Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.Parameters("fldDatePost").Value = d_x1
                sdaDevice.SelectCommand.Parameters("fldDatePost2").Value = d_x1
                sdaDevice.SelectCommand.Parameters("fldDatePost4").Value = d_x1
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost2").Value = CDate(d_x1.Trim)
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost4").Value = CDate(d_x1.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaDevice.SelectCommand.Parameters("fldDatePost2").Value = d_Def
                sdaDevice.SelectCommand.Parameters("fldDatePost4").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost2").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@fldDatePost4").Value = d_Def
            End If
        End If
        If TypeOfVersion = "0" Then
            sdaDevice.SelectCommand.Parameters("fldDatePost1").Value = d_x2
            sdaDevice.SelectCommand.Parameters("fldDatePost3").Value = d_x2
            sdaDevice.SelectCommand.Parameters("fldDatePost5").Value = d_x2
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost3").Value = CDate(d_x2.Trim)
            sdaSQLDevice.SelectCommand.Parameters("@fldDatePost5").Value = CDate(d_x2.Trim)
        End If

        ' Placing-date lower bound for the three branches. Here even type "0" converts with CDate,
        ' unlike the receipt bounds, which it passes as raw strings.
        If Trim(d_x1_r) <> "" Then
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.Parameters("Param3").Value = CDate(d_x1_r)
                sdaDevice.SelectCommand.Parameters("Param7").Value = CDate(d_x1_r)
                sdaDevice.SelectCommand.Parameters("Param11").Value = CDate(d_x1_r)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@Param3").Value = CDate(d_x1_r)
                sdaSQLDevice.SelectCommand.Parameters("@Param7").Value = CDate(d_x1_r)
                sdaSQLDevice.SelectCommand.Parameters("@Param11").Value = CDate(d_x1_r)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaDevice.SelectCommand.Parameters("Param3").Value = d_Def
                sdaDevice.SelectCommand.Parameters("Param7").Value = d_Def
                sdaDevice.SelectCommand.Parameters("Param11").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLDevice.SelectCommand.Parameters("@Param3").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@Param7").Value = d_Def
                sdaSQLDevice.SelectCommand.Parameters("@Param11").Value = d_Def
            End If
        End If
        ' The placing upper bound has no blank fallback, so d_x2_r must hold a parsable date for
        ' both versions. Filling happens only after all twelve (or six positional) values are set.
        If TypeOfVersion = "0" Then
            sdaDevice.SelectCommand.Parameters("Param4").Value = CDate(d_x2_r)
            sdaDevice.SelectCommand.Parameters("Param8").Value = CDate(d_x2_r)
            sdaDevice.SelectCommand.Parameters("Param12").Value = CDate(d_x2_r)
            sdaDevice.Fill(Ds_repo_deviceAllAll1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDevice.SelectCommand.Parameters("@Param4").Value = CDate(d_x2_r)
            sdaSQLDevice.SelectCommand.Parameters("@Param8").Value = CDate(d_x2_r)
            sdaSQLDevice.SelectCommand.Parameters("@Param12").Value = CDate(d_x2_r)
            sdaSQLDevice.Fill(Ds_repo_deviceAllAll1, "tblDevice")
        End If
        ' The subreport document is taken from the main report, so the data it is given travels
        ' with rp when rp is shown.
        Dim rp As New rp_deviceAll
        Dim rs_d1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        rs_d1 = rp.OpenSubreport("device")

        Dim d As CrystalDecisions.Shared.ParameterDiscreteValue = Nothing
        Dim pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition = Nothing
        Dim cv As CrystalDecisions.Shared.ParameterValues = Nothing

        ' Only the first table of each report is bound. The summary goes to the main report, and
        ' the detail rows go to the "device" subreport.
        rp.Database.Tables(0).SetDataSource(Ds_repo_deviceAll1)
        rs_d1.Database.Tables(0).SetDataSource(Ds_repo_deviceAllAll1)

        ' The date parameters receive the original strings, not the parsed dates, so the report
        ' shows the text exactly as it was entered.
        app_par(d, pfd, "d_x1", d_x1, cv, rp)
        app_par(d, pfd, "d_x2", d_x2, cv, rp)

        app_par(d, pfd, "d_x2_r", d_x2_r, cv, rp)
        app_par(d, pfd, "d_x1_r", d_x1_r, cv, rp)

        ' eckb1 is passed as text through the String parameter of app_par, so the report receives
        ' its Boolean converted to a string.
        app_par(d, pfd, "eckb1", eckb1, cv, rp)
        app_par(d, pfd, "page", s1, cv, rp)
        app_par(d, pfd, "zag", s2, cv, rp)

        app_par(d, pfd, "zag", s2, cv, rp)
        app_par(d, pfd, "s3", s3, cv, rp)
        app_par(d, pfd, "s4", s4, cv, rp)
        app_par(d, pfd, "s5", s5, cv, rp)
        app_par(d, pfd, "s6", s6, cv, rp)
        app_par(d, pfd, "s7", s7, cv, rp)
        app_par(d, pfd, "s8", s8, cv, rp)
        app_par(d, pfd, "s9", s9, cv, rp)
        app_par(d, pfd, "s10", s10, cv, rp)
        app_par(d, pfd, "s11", s11, cv, rp)
        app_par(d, pfd, "s12", s12, cv, rp)
        app_par(d, pfd, "s13", s13, cv, rp)
        app_par(d, pfd, "s14", s14, cv, rp)
        app_par(d, pfd, "s15", s15, cv, rp)
        app_par(d, pfd, "s16", s16, cv, rp)

        ' These five labels belong to the "device" subreport, so their lookup needs the subreport
        ' name as well as the parameter name.
        app_par_sub(d, pfd, "s17", s17, cv, rp, "device")
        app_par_sub(d, pfd, "s18", s18, cv, rp, "device")
        app_par_sub(d, pfd, "s19", s19, cv, rp, "device")
        app_par_sub(d, pfd, "s20", s20, cv, rp, "device")
        app_par_sub(d, pfd, "s21", s21, cv, rp, "device")

        ' The viewer gets the report only after every parameter has a current value. Setting
        ' ToolPanelView to None hides the viewer's side panel.
        rv1.ReportSource = rp
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

    End Sub

#End Region

    ''' <summary>
    ''' Sets one main-report parameter by name. A new discrete value is created, appended to the
    ''' parameter's current values and applied back. Each call appends rather than replaces, so a
    ''' name set twice carries two values. d and pfd are ByRef, so the caller's variables end up
    ''' holding the last value and definition. cv is ByVal, so its reassignment stays local. An
    ''' unknown name fails at the ParameterFields lookup.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, _
               ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, _
               ByVal name As String, ByVal v As String, _
               ByVal cv As CrystalDecisions.Shared.ParameterValues, _
               ByRef r As rp_deviceAll)

        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)

        d.Value = v

        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)

    End Sub

    ''' <summary>
    ''' Same as app_par, except that the parameter is looked up inside the subreport named rname
    ''' rather than in the main report. This is needed for parameters that exist only in the
    ''' subreport.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, _
              ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, _
               ByVal name As String, ByVal v As String, _
               ByVal cv As CrystalDecisions.Shared.ParameterValues, _
               ByRef r As rp_deviceAll, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)

        d.Value = v

        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)

    End Sub


    ''' <summary>
    ''' Exports the summary dataset through the DeviceAll.xlt template. When eckb1 is set, it also
    ''' exports the detail dataset through DeviceAllPlacing.xlt. Each export receives its own
    ''' two-row table of parameter names and date strings. No Try block surrounds the exports, so an
    ''' exception leaves the wait cursor showing and skips the second export.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Dim npar As Integer = 1
        ' VB array bounds are inclusive upper indexes, so p(1, 2) has rows 0–1 and columns 0–2.
        ' Column 0 holds a parameter name and column 2 its value, and column 1 is left unset. npar
        ' is the upper row index, not the row count.
        Dim p(npar, 2) As String

        p(0, 0) = "d_x1"
        p(0, 2) = d_x1

        p(1, 0) = "d_x2"
        p(1, 2) = d_x2

        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel("DeviceAll.xlt", "List", _
                                    Ds_repo_deviceAll1, "tblDevice", 12, 12, True, _
                                    12, 12, _
                                    p, npar, False)
        Me.Cursor = Cursors.Default


        ' The detail export runs only when eckb1 is True. It passes the placing dates instead of
        ' the receipt dates, which matches the extra filter the detail query applies.
        If eckb1 = True Then
            Dim npar1 As Integer = 1
            Dim p1(npar1, 2) As String

            p1(0, 0) = "d_x1_r"
            p1(0, 2) = d_x1_r

            p1(1, 0) = "d_x2_r"
            p1(1, 2) = d_x2_r

            Me.Cursor = Cursors.WaitCursor
            Export_At_Excel("DeviceAllPlacing.xlt", "List", _
                                    Ds_repo_deviceAllAll1, "tblDevice", 12, 12, True, _
                                    12, 12, _
                                    p1, npar1, False)
            Me.Cursor = Cursors.Default
        End If

    End Sub

End Class
