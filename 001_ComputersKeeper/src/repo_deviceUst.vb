''' <summary>
''' Builds a report of device installations for a date range and shows it in a Crystal Reports
''' viewer, with an Excel export of the same rows. When the form is created, init_comp picks Russian
''' or English captions, then builds one query from three UNION ALL branches: devices at a
''' workplace, devices assigned to an employee, and devices in a warehouse. When TypeOfVersion is
''' "0" the query runs through sdaAll with positional ? markers; when it is "1" it runs through a
''' SqlClient adapter created here with named parameters. The query fills Ds_repo_deviceUst1, which
''' is then bound to an rp_deviceUst report together with the caption and date parameters.
''' MenuItem1_Click exports that already-filled data set with the two period dates.
''' </summary>
Public Class repo_deviceUst
    Inherits Computers_Keeper.parent_repo
    ''' <summary>
    ''' Default Russian captions for the report. Each s1–s18 value is sent by app_par to the report
    ''' parameter of the same name, so these names must match the parameter names in rp_deviceUst.
    ''' init_comp replaces them only when Lang is "2", and it does so before any parameter is
    ''' applied.
    ''' </summary>
    Dim s1 As String = "Сведения по установкам устройств"
    Dim s2 As String = "Лист"
    Dim s3 As String = "Организация, рабочее место, сотрудник, склад"
    Dim s4 As String = "устройство, сер.№, инв.№, дата установки, кто устанавливал, причина установки, состояние, поставщик "
    Dim s5 As String = "Подпись"
    Dim s6 As String = "Дата"
    Dim s7 As String = "Склад-"
    Dim s8 As String = "Раб.место: "
    Dim s9 As String = " состояние-"
    Dim s10 As String = " поставщик-"
    Dim s11 As String = " счет № "
    Dim s12 As String = " дата счета "
    Dim s13 As String = " цена "
    Dim s14 As String = " инв.№ "
    Dim s15 As String = " сер.№ "
    Dim s16 As String = " уст. "
    Dim s17 As String = "за период с"
    Dim s18 As String = "по"

    ''' <summary>
    ''' The connection, adapter and command builder are created only in init_comp's TypeOfVersion
    ''' "1" branch and stay Nothing otherwise, which is why every use of sdaSQLAll below sits behind
    ''' the same check.
    ''' </summary>
    Dim odc1 As System.Data.SqlClient.SqlConnection
    Dim sdaSQLAll As System.Data.SqlClient.SqlDataAdapter
    Dim cb1 As System.Data.SqlClient.SqlCommandBuilder
#Region " Код, автоматически созданный конструктором форм Windows "

    ''' <summary>
    ''' Querying, filling and report binding all happen inside this constructor. The rows and
    ''' captions therefore reflect Lang, TypeOfVersion, the filters and the dates as they are when
    ''' the form is created; changing those values afterwards does not refresh this form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        Call init_comp()
    End Sub

#End Region

    Private Sub init_comp()
        ' Any Lang value other than "2" keeps the Russian defaults and leaves the window caption
        ' as set elsewhere.
        If Lang = "2" Then
            MyBase.Text = "The list of devices"
            s1 = "Settings of devices"
            s2 = "Page"
            s3 = "Firm, workplace, employee, warehouse"
            s4 = "The device, sn.N, in.N, date setting, who established, reason of setting, state, vendor"
            s5 = "Signature"
            s6 = "Date"
            s7 = "Warehouse-"
            s8 = "Work place: "
            s9 = " state-"
            s10 = " vendor-"
            s11 = " bill N "
            s12 = " date bill "
            s13 = " price "
            s14 = " inv.N "
            s15 = " ser.N "
            s16 = " set. "
            s17 = "for period with"
            s18 = "on"

        End If

        ' odc gets S_Con on both paths. The SqlClient path opens its own connection from S_Con1
        ' instead.
        Me.odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            ' First branch: devices joined through tblDevice.fldKodPlace to a workplace, whose
            ' record supplies the firm, shop and site. fldNameDepot is the literal 'xxx' here. The
            ' two ? markers are this branch's lower and upper bounds on fldDatePlacing.
            Me.sdaAll.SelectCommand.CommandText = "SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM ((((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? "
        End If
        If TypeOfVersion = "1" Then
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)
            ' Same first branch for the SqlClient path, with flat joins and the named bounds
            ' @fldDatePlacing and @fldDatePlacing1.
            sdaSQLAll = New System.Data.SqlClient.SqlDataAdapter("SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPlace.fldKodPeople AS fldKodP, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPlace.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE (tblDevice.fldDatePlacing>=@fldDatePlacing) and (tblDevice.fldDatePlacing<=@fldDatePlacing1) ", odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLAll)
            ' All six date parameters are declared here because the later branches refer to
            ' @fldDatePlacing2 through @fldDatePlacing5. Each branch uses its own pair of names,
            ' and every one of them must have a value before Fill runs.
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing1", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing2", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing3", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing4", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePlacing5", SqlDbType.DateTime)

        End If
        ' strWhere is appended directly after the date condition, so it must begin with a
        ' connective such as AND. It is appended again to the second branch, which joins
        ' tblSprPeople instead of tblSprPlace, so it may refer only to columns that exist in both
        ' branches. An empty or blank strWhere adds nothing.
        If Trim(strWhere) <> "" Then
            If TypeOfVersion = "0" Then
                Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + strWhere
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText + strWhere
            End If

        End If
        ' Second branch: devices joined through tblDevice.fldKodPeople to an employee. The
        ' employee's name fills fldNamePlace, fldDol fills fldHar, and firm, shop and site come
        ' from the employee record. UNION ALL requires the same column count and order as the
        ' first branch. It keeps duplicates, so a device whose place and employee codes both match
        ' appears once per branch.
        If TypeOfVersion = "0" Then
            'добавляем организации, у которых местом стоянки является сотрудник
            Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM ((((((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE  cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? "
        End If
        If TypeOfVersion = "1" Then
            'добавляем организации, у которых местом стоянки является сотрудник
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, tblSprPeople.fldKodPeople AS fldKodP, tblSprPeople.fldFio AS fldNamePlace, tblSprPeople.fldNetName AS fldNetName, tblSprPeople.fldDol AS fldHar, tblSprPeople.fldAdr AS fldAdr, tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, tblSprFirm.fldKodFirm AS fldKodFirm, tblSprShop.fldKodShop AS fldKodShop, tblSite.fldKodSite AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, tblSprPeople.fldKodPlace AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE  (tblDevice.fldDatePlacing>=@fldDatePlacing2) and (tblDevice.fldDatePlacing<=@fldDatePlacing3) "
        End If
        ' The same strWhere is applied a second time, here to the employee branch.
        If Trim(strWhere) <> "" Then
            If TypeOfVersion = "0" Then
                Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + strWhere
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLAll.SelectCommand.CommandText = Me.sdaSQLAll.SelectCommand.CommandText + strWhere
            End If

        End If
        ' Third branch: devices joined through fldKodDepot to a warehouse. Firm, shop, site, place
        ' and the code columns are the literal 'xxx', while the warehouse name and address come
        ' from tblSprDepot.
        If TypeOfVersion = "0" Then
            'добавляем склады
            Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, 'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, 'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM (((((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot) INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE  cdate(tblDevice.fldDatePlacing)>=? and cdate(tblDevice.fldDatePlacing)<=? "
        End If
        If TypeOfVersion = "1" Then
            'добавляем склады
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText + " UNION ALL SELECT tblDevice.fldKodPlace as fldKodPlace, tblDevice.fldSerNom, tblDevice.fldInvNom as fldInvNom, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPrice, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldDatePost, tblSprState.fldName AS fldNameState, tblSprSupplier.fldName AS fldNameSupplier, tblSprModel.fldNameModel as fldNameModel, tblSprType.fldNameType as fldNameType, 'xxx' AS fldKodP, 'xxx' AS fldNamePlace, 'xxx' AS fldNetName, 'xxx' AS fldHar, tblSprDepot.fldAdr AS fldAdr, 'xxx' AS fldNameFirm, 'xxx' AS fldNameShop, 'xxx' AS fldNameSite, tblSprDepot.fldName AS fldNameDepot, 'xxx' AS fldKodFirm, 'xxx' AS fldKodShop, 'xxx' AS fldKodSite, tblDevice.fldKodPeople AS fldKodPeople, tblDevice.fldKodDevice as fldKodDevice, tblDevice.fldKodDevice1 as fldKodDevice1, tblDevice.fldKodDepot as fldKodDepot, tblSprModel.fldKodModel, 'xxx' AS Expr1, tblSprState.fldKodState, tblSprSupplier.fldKodSupplier, tblSprType.fldKodType, tblSprPlacing.fldName as fldNamePlacing FROM tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprDepot ON tblDevice.fldKodDepot=tblSprDepot.fldKodDepot INNER JOIN tblSprPlacing ON tblDevice.fldKodPlacing=tblSprPlacing.fldKodPlacing  WHERE  (tblDevice.fldDatePlacing>=@fldDatePlacing4) and (tblDevice.fldDatePlacing<=@fldDatePlacing5) "
        End If
        ' s_where, not strWhere, filters only the warehouse branch, and it follows the same rule
        ' of starting with a connective.
        If Trim(s_where) <> "" Then
            If TypeOfVersion = "0" Then
                Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + s_where
            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQLAll.SelectCommand.CommandText = Me.sdaSQLAll.SelectCommand.CommandText + s_where
            End If

        End If
        ' The ORDER BY goes after the last branch, so it sorts the whole union by the output
        ' column aliases. Rows group by firm, shop, site, warehouse, place and employee, then by
        ' inventory number, with fldKodDevice1 descending.
        If TypeOfVersion = "0" Then
            Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText + " ORDER BY fldKodFirm, fldKodShop, fldKodSite, fldKodDepot, fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
        End If
        If TypeOfVersion = "1" Then
            Me.sdaSQLAll.SelectCommand.CommandText = Me.sdaSQLAll.SelectCommand.CommandText + " ORDER BY fldKodFirm, fldKodShop, fldKodSite, fldKodDepot, fldKodPlace, fldKodPeople, fldInvNom, fldKodDevice1 desc, fldNameType, fldNameModel "
        End If
        ' A blank start date falls back to d_Def. The end date has no such fallback, so d_x2_r
        ' must always hold a string that CDate can convert; otherwise CDate throws an
        ' InvalidCastException.
        If Trim(d_x1_r) <> "" Then
            If TypeOfVersion = "0" Then

                ' The same start date goes into Param1, Param3 and Param5, which are the lower
                ' bounds of the three branches.
                Me.sdaAll.SelectCommand.Parameters("Param1").Value = CDate(d_x1_r)
                Me.sdaAll.SelectCommand.Parameters("Param3").Value = CDate(d_x1_r)
                Me.sdaAll.SelectCommand.Parameters("Param5").Value = CDate(d_x1_r)
            End If
            If TypeOfVersion = "1" Then
                ' Lower bounds of the three SqlClient branches: @fldDatePlacing, @fldDatePlacing2
                ' and @fldDatePlacing4.
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing").Value = CDate(d_x1_r.Trim)
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing2").Value = CDate(d_x1_r.Trim)
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing4").Value = CDate(d_x1_r.Trim)

            End If
        Else
            If TypeOfVersion = "0" Then

                ' With no start date given, every branch's lower bound becomes d_Def.
                Me.sdaAll.SelectCommand.Parameters("Param1").Value = d_Def
                Me.sdaAll.SelectCommand.Parameters("Param3").Value = d_Def
                Me.sdaAll.SelectCommand.Parameters("Param5").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing2").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing4").Value = d_Def

            End If
        End If
        If TypeOfVersion = "0" Then
            ' Upper bounds Param2, Param4 and Param6 get the end date, and then Fill runs the
            ' combined query into the data set.
            Me.sdaAll.SelectCommand.Parameters("Param2").Value = CDate(d_x2_r)
            Me.sdaAll.SelectCommand.Parameters("Param4").Value = CDate(d_x2_r)
            Me.sdaAll.SelectCommand.Parameters("Param6").Value = CDate(d_x2_r)
            Me.sdaAll.Fill(Me.Ds_repo_deviceUst1)
        End If
        If TypeOfVersion = "1" Then
            ' Upper bounds of the SqlClient branches get the trimmed end date.
            Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing1").Value = CDate(d_x2_r.Trim)
            Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing3").Value = CDate(d_x2_r.Trim)
            Me.sdaSQLAll.SelectCommand.Parameters("@fldDatePlacing5").Value = CDate(d_x2_r.Trim)

            ' This path fills a table explicitly named "tblDevice", which is the table name
            ' MenuItem1_Click passes to the export.
            Me.sdaSQLAll.Fill(CType(Me.Ds_repo_deviceUst1, System.Data.DataSet), "tblDevice")
        End If

        '====================================================================================
        ' заполняем отчет crystal report и подставляем в CRviewer
        '====================================================================================

        Dim v1 As New rp_deviceUst

        ' These start as Nothing and are passed ByRef, so app_par leaves them holding the last
        ' value and definition it created. cv1 is passed ByVal, so it stays Nothing here.
        Dim d1 As CrystalDecisions.Shared.ParameterDiscreteValue = Nothing
        Dim pfd1 As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition = Nothing
        Dim cv1 As CrystalDecisions.Shared.ParameterValues = Nothing
        ' The whole data set is bound to the report's first table before any parameter values are
        ' applied.
        v1.Database.Tables(0).SetDataSource(Me.Ds_repo_deviceUst1)

        ' Each caption and both dates are applied by name. A name missing from rp_deviceUst makes
        ' the ParameterFields lookup fail.
        Call app_par(d1, pfd1, "s1", s1, cv1, v1)
        Call app_par(d1, pfd1, "s2", s2, cv1, v1)
        Call app_par(d1, pfd1, "s3", s3, cv1, v1)
        Call app_par(d1, pfd1, "s4", s4, cv1, v1)
        Call app_par(d1, pfd1, "s5", s5, cv1, v1)
        Call app_par(d1, pfd1, "s6", s6, cv1, v1)
        Call app_par(d1, pfd1, "s7", s7, cv1, v1)
        Call app_par(d1, pfd1, "s8", s8, cv1, v1)
        Call app_par(d1, pfd1, "s9", s9, cv1, v1)
        Call app_par(d1, pfd1, "s10", s10, cv1, v1)
        Call app_par(d1, pfd1, "s11", s11, cv1, v1)
        Call app_par(d1, pfd1, "s12", s12, cv1, v1)
        Call app_par(d1, pfd1, "s13", s13, cv1, v1)
        Call app_par(d1, pfd1, "s14", s14, cv1, v1)
        Call app_par(d1, pfd1, "s15", s15, cv1, v1)
        Call app_par(d1, pfd1, "s16", s16, cv1, v1)
        Call app_par(d1, pfd1, "s17", s17, cv1, v1)
        Call app_par(d1, pfd1, "s18", s18, cv1, v1)
        ' The raw date strings are passed, not the converted values. With a blank d_x1_r the
        ' report receives an empty string even though the query used d_Def.
        Call app_par(d1, pfd1, "d_x1_r", d_x1_r, cv1, v1)
        Call app_par(d1, pfd1, "d_x2_r", d_x2_r, cv1, v1)

        ' The report goes to the viewer only after every parameter has a current value. The side
        ' tool panel is hidden.
        Me.rv1.ReportSource = v1
        Me.rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

        '====================================================================================
        ' конец - заполняем отчет crystal report и подставляем в CRviewer
        '====================================================================================

    End Sub
    ''' <summary>
    ''' Creates a new discrete value holding v, looks up the report's parameter definition by name,
    ''' appends the value to that definition's CurrentValues and applies the collection back. The
    ''' report, definition and value object are passed ByRef, while cv is ByVal, so reassigning cv
    ''' inside has no effect on the caller.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_deviceUst)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)


    End Sub
    ''' <summary>
    ''' Same steps as app_par, except that the parameter is looked up inside the subreport named
    ''' rname rather than in the main report.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_deviceUst, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Exports the already-filled "tblDevice" table through the DeviceUst.xlt template to a sheet
    ''' named "List", passing the period dates as named values. The query is not run again.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim myArr(,) As String
        Dim count_par As Integer = 1
        ' With count_par = 1, ReDim myArr(1, 2) gives rows 0–1 and columns 0–2, which is two
        ' parameter rows. Column 0 holds the name, column 2 holds the value, and column 1 is left
        ' as Nothing. count_par is passed on as that upper bound.
        ReDim myArr(count_par, 2)

        myArr(0, 0) = "d_x1_r" : myArr(0, 2) = d_x1_r
        myArr(1, 0) = "d_x2_r" : myArr(1, 2) = d_x2_r

        ' The wait cursor is restored only after Export_At_Excel returns normally. Nothing catches
        ' an exception, so if the export throws, the reset below is skipped.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Export_At_Excel("DeviceUst.xlt", "List", Me.Ds_repo_deviceUst1, "tblDevice", 12, 12, True, 12, 12, myArr, count_par, False)
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
