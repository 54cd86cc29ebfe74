' Builds a report of the devices at one workplace and can export the same data to Excel. The
' constructor calls init_comp, which loads the place's devices and then the person assigned to the
' place into the typed dataset Ds_Repo_Device1. It then binds that dataset to an rp_device report
' and its "parent" subreport and fills the report parameters with labels, in Russian or English.
' TypeOfVersion picks the data path: "0" uses the form's designer adapters and "1" builds
' SqlClient adapters on S_Con1. The menu export reads the dataset, s_fio and s_dol that init_comp
' left behind, so it depends on the constructor having run.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Public Class repo_place
  Inherits Computers_Keeper.parent_repo
  ''' <summary>
  ''' Labels s1 to s14 go into the report parameters of the same names; init_comp swaps s1 to s12
  ''' for English when Lang is "2", while s13 and s14 keep their Russian text.
  ''' </summary>
  Private s1 As String = "Перечень устройств, закрепленных за рабочим местом"
  Private s2 As String = "Наименование"
  Private s3 As String = "Характеристика"
  Private s4 As String = "ФИО"
  Private s5 As String = "Должность"
  Private s6 As String = "Наименование, серийный номер, инвентарный номер"
  Private s7 As String = "Дата"
  Private s8 As String = "Подпись"
  Private s9 As String = "Комплектующие в устройстве:"
  Private s10 As String = " сер.№ "
  Private s11 As String = " инв.№ "
  Private s12 As String = " уст. "
  'подпись на верхней форме
  Private s13 As String = "Сетевое имя"
  Private s14 As String = "Расположение"
  'переменные для выборки строки подключения для импорта в sql!!!
  Dim odc1 As System.Data.SqlClient.SqlConnection
  ''' <summary>
  ''' These adapters and builders are created only on the TypeOfVersion "1" path and stay Nothing
  ''' otherwise.
  ''' </summary>
  Dim sdaSQLDevice As System.Data.SqlClient.SqlDataAdapter
  Dim sdaSQLPeople As System.Data.SqlClient.SqlDataAdapter
  Dim cb1 As System.Data.SqlClient.SqlCommandBuilder
  Dim cb2 As System.Data.SqlClient.SqlCommandBuilder
  ''' <summary>
  ''' Person name and post for the place; they stay empty unless init_comp finds the person, and
  ''' both the report and the Excel header use them.
  ''' </summary>
  Dim s_fio As String = ""
  Dim s_dol As String = ""

  Public Sub New()
    MyBase.New()

    'Этот вызов является обязательным для конструктора форм Windows Forms.
    InitializeComponent()

    'Добавьте все инициализирующие действия после вызова InitializeComponent()
    init_comp()
  End Sub

  Private Sub init_comp()
    ' Only Lang "2" changes the labels and the form caption; any other value keeps the Russian
    ' defaults.
    If Lang = "2" Then
      Me.Text = "The data on a workplace"
      s1 = "The list of devices fixed behind a workplace"
      s2 = "Name"
      s3 = "Characteristic"
      s4 = "Employee"
      s5 = "Post"
      s6 = "The name, serial number, number on card file"
      s7 = "Date"
      s8 = "Signature"
      s9 = "Components in device:"
      s10 = " sn N "
      s11 = " in N "
      s12 = " set. "
    End If
    ' odc's connection string is set here; the "0" path then runs the sdaDevice and sdaPeople
    ' designer adapters.
    odc.ConnectionString = S_Con
    Dim rp1 As New rp_device
    ' The dataset is cleared first so the fill below does not mix rows into whatever data the
    ' dataset held before.
    Ds_Repo_Device1.Clear()
    ' The two version checks are separate; a TypeOfVersion other than "0" or "1" fills nothing, so
    ' the report gets empty tables and blank person fields.
    If TypeOfVersion = "0" Then
      ' Positional "?" placeholder and nested parenthesised joins; the value comes from the
      ' "fldKodPlace" parameter set below.
      sdaDevice.SelectCommand.CommandText = _
        "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, " & _
        "tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, " & _
        "tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, " & _
        "tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, " & _
        "tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, " & _
        "tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, " & _
        "tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, " & _
        "tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, " & _
        "tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, " & _
        "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, " & _
        "tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, " & _
        "tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, " & _
        "tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, " & _
        "tblDevice.fldKodDeviceOld, tblSprFirm.fldName, tblSprShop.fldName AS Expr4, " & _
        "tblSite.fldNameSite, tblSprPlace.fldName AS Expr1, " & _
        "tblSprPlace.fldNetName, tblSprPlace.fldHar, tblSprPlace.fldAdr, " & _
        "tblDomain.fldName AS Expr2, tblSprPlace.fldKodPeople AS Expr3 " & _
      "FROM ((((((tblDevice INNER JOIN " & _
          "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
          "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) " & _
          "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace) " & _
          "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) " & _
          "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) " & _
          "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) " & _
          "INNER JOIN tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain " & _
      "WHERE (tblDevice.fldKodPlace = ?) " & _
      "ORDER BY fldKodDevice1, fldInvNom, tblSprType.fldNameType "
      sdaDevice.SelectCommand.Parameters("fldKodPlace").Value = strKodPlace
      Me.sdaDevice.Fill(Me.Ds_Repo_Device1)
    End If
    ' Same select as above, written with plain joins and a named @fldKodPlace parameter over a new
    ' SqlConnection built from S_Con1.
    If TypeOfVersion = "1" Then
      odc1 = New SqlClient.SqlConnection(S_Con1)
      sdaSQLDevice = New SqlClient.SqlDataAdapter( _
      "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, " & _
              "tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, " & _
              "tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, " & _
              "tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, " & _
              "tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, " & _
              "tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, " & _
              "tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, " & _
              "tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, " & _
              "tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, " & _
              "tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, " & _
              "tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, " & _
              "tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, " & _
              "tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, " & _
              "tblDevice.fldKodDeviceOld, tblSprFirm.fldName, tblSprShop.fldName AS Expr4, " & _
              "tblSite.fldNameSite, tblSprPlace.fldName AS Expr1, " & _
              "tblSprPlace.fldNetName, tblSprPlace.fldHar, tblSprPlace.fldAdr, " & _
              "tblDomain.fldName AS Expr2, tblSprPlace.fldKodPeople AS Expr3 " & _
              "FROM tblDevice INNER JOIN " & _
              "tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType " & _
              "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
              "INNER JOIN tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace " & _
              "INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm " & _
              "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " & _
              "INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
              "INNER JOIN tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain " & _
              "WHERE tblDevice.fldKodPlace=@fldKodPlace " & _
              "ORDER BY fldKodDevice1, fldInvNom, tblSprType.fldNameType ", odc1)
      ' If(strKodPlace, "") turns Nothing into an empty string, so the parameter always carries a
      ' value; an empty code simply matches no place.
      sdaSQLDevice.SelectCommand.Parameters.AddWithValue("@fldKodPlace", If(strKodPlace, ""))
      cb1 = New SqlClient.SqlCommandBuilder(sdaSQLDevice)
      sdaSQLDevice.Fill(Ds_Repo_Device1, "tblDevice")
    End If

    ' A place with no devices skips the person lookup, leaving s_fio and s_dol empty.
    If Ds_Repo_Device1.tblDevice.Count > 0 Then
      ' Expr3 is tblSprPlace.fldKodPeople; the WHERE clause gives every row the same place, so
      ' Expr3 is the same on each row and the current binding position can be read. If its trimmed
      ' value is "xxx", the person lookup is skipped.
      If Trim(Ds_Repo_Device1.tblDevice.Item(BindingContext(Ds_Repo_Device1, "tblDevice").Position).Expr3) <> "xxx" Then

        If TypeOfVersion = "0" Then
          sdaPeople.SelectCommand.Parameters("fldKodPeople").Value = Ds_Repo_Device1.tblDevice.Item(BindingContext(Ds_Repo_Device1, "tblDevice").Position).Expr3
          Me.sdaPeople.Fill(Me.Ds_Repo_Device1)
        End If
        If TypeOfVersion = "1" Then
          sdaSQLPeople = New SqlClient.SqlDataAdapter("SELECT fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio, fldTn, " & _
                   "fldAdr, fldNetName, fldPhone, fldKodDomain, fldIco, fldOperator, " & _
                   "fldNote, fldDol, fldKodPlace " & _
                   "FROM tblSprPeople " & _
                   "WHERE fldKodPeople=@fldKodPeople ", odc1)
          sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", If(Ds_Repo_Device1.tblDevice.Item(BindingContext(Ds_Repo_Device1, "tblDevice").Position).Expr3, ""))
          cb2 = New SqlClient.SqlCommandBuilder(sdaSQLPeople)
          sdaSQLPeople.Fill(Ds_Repo_Device1, "tblSprPeople")
        End If
        ' If no person row comes back, the name and post stay blank rather than failing.
        If Ds_Repo_Device1.tblSprPeople.Count > 0 Then
          s_fio = Ds_Repo_Device1.tblSprPeople.Item(BindingContext(Ds_Repo_Device1, "tblSprPeople").Position).fldFio
          s_dol = Ds_Repo_Device1.tblSprPeople.Item(BindingContext(Ds_Repo_Device1, "tblSprPeople").Position).fldDol
        End If
      End If
    End If

    Dim PD1 As ParameterDiscreteValue
    Dim pfd00 As ParameterFieldDefinition
    Dim cv1 As ParameterValues

    ' an is replaced by the "parent" subreport, which has its own database tables. That is why
    ' both the main report and the subreport are pointed at the same dataset.
    Dim an As ReportDocument = New ReportDocument
    an = rp1.OpenSubreport("parent")
    rp1.Database.Tables(0).SetDataSource(Ds_Repo_Device1)
    an.Database.Tables(0).SetDataSource(Ds_Repo_Device1)
    ' Each call adds one discrete value to the named main-report parameter. PD1, pfd00 and cv1 are
    ' scratch variables that each call overwrites.
    app_par(PD1, pfd00, "p_fio", s_fio, cv1, rp1)
    app_par(PD1, pfd00, "p_dol", s_dol, cv1, rp1)
    app_par(PD1, pfd00, "eckb1", CStr(eckb1), cv1, rp1)
    app_par(PD1, pfd00, "s1", s1, cv1, rp1)
    app_par(PD1, pfd00, "s2", s2, cv1, rp1)
    app_par(PD1, pfd00, "s3", s3, cv1, rp1)
    app_par(PD1, pfd00, "s4", s4, cv1, rp1)
    app_par(PD1, pfd00, "s5", s5, cv1, rp1)
    app_par(PD1, pfd00, "s6", s6, cv1, rp1)
    app_par(PD1, pfd00, "s7", s7, cv1, rp1)
    app_par(PD1, pfd00, "s8", s8, cv1, rp1)
    app_par(PD1, pfd00, "s9", s9, cv1, rp1)
    app_par(PD1, pfd00, "s10", s10, cv1, rp1)
    app_par(PD1, pfd00, "s11", s11, cv1, rp1)
    app_par(PD1, pfd00, "s12", s12, cv1, rp1)
    app_par(PD1, pfd00, "s13", s13, cv1, rp1)
    app_par(PD1, pfd00, "s14", s14, cv1, rp1)

    ' The subreport has its own parameter fields, so the serial, inventory and set labels are
    ' applied to "parent" as well as to the main report.
    app_par_sub(PD1, pfd00, "s10", s10, cv1, rp1, "parent")
    app_par_sub(PD1, pfd00, "s11", s11, cv1, rp1, "parent")
    app_par_sub(PD1, pfd00, "s12", s12, cv1, rp1, "parent")
    ' The report goes to the viewer rv1 only after all data sources and parameters are set, and
    ' the viewer's side tool panel is hidden.
    rv1.ReportSource = rp1
    rv1.ToolPanelView = ToolPanelViewType.None
  End Sub
  ''' <summary>
  ''' Looks up the parameter by name on the main report, appends v to its current values and writes
  ''' them back with ApplyCurrentValues. The cv passed in is ignored and replaced by the field's
  ''' CurrentValues.
  ''' </summary>
  Private Sub app_par(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_device)
    d = New ParameterDiscreteValue
    pfd = r.DataDefinition.ParameterFields.Item(name)
    d.Value = v
    cv = pfd.CurrentValues
    cv.Add(d)
    pfd.ApplyCurrentValues(cv)
  End Sub
  ''' <summary>
  ''' Same as app_par, but the parameter lookup is limited to the subreport named rname.
  ''' </summary>
  Private Sub app_par_sub(ByRef d As ParameterDiscreteValue, ByRef pfd As ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As ParameterValues, ByRef r As rp_device, ByVal rname As String)
    d = New ParameterDiscreteValue
    pfd = r.DataDefinition.ParameterFields.Item(name, rname)
    d.Value = v
    cv = pfd.CurrentValues
    cv.Add(d)
    pfd.ApplyCurrentValues(cv)
  End Sub
  Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
    ' With no devices loaded there is nothing to export, so the export is skipped.
    If Ds_Repo_Device1.Tables(0).Rows.Count = 0 Then Exit Sub
    ' str_hdr(colcount, 2) has 7 rows (0 to 6) and 3 columns. Column 0 holds a header key and
    ' column 2 its value, while column 1 stays empty here.
    Dim colcount As Integer = 6
    Dim str_hdr(colcount, 2) As String
    str_hdr(0, 0) = "NamePlace"

    ' The place fields are read from row 0, since every row of the table belongs to the same
    ' place.
    str_hdr(0, 2) = Ds_Repo_Device1.Tables(0).Rows(0).Item("Expr1")
    str_hdr(1, 0) = "HarPlace"
    str_hdr(1, 2) = Ds_Repo_Device1.Tables(0).Rows(0).Item("fldHar")
    str_hdr(2, 0) = "NetName"
    str_hdr(2, 2) = Ds_Repo_Device1.Tables(0).Rows(0).Item("fldNetName")
    str_hdr(3, 0) = "s_fio"
    str_hdr(3, 2) = s_fio
    str_hdr(4, 0) = "s_dol"
    str_hdr(4, 2) = s_dol
    str_hdr(5, 0) = "Adr"
    str_hdr(5, 2) = Ds_Repo_Device1.Tables(0).Rows(0).Item("fldAdr")
    str_hdr(6, 0) = "Firm"
    ' Builds one header line from firm, shop and site, for example "Firm - Shop - Site".
    str_hdr(6, 2) = Ds_Repo_Device1.Tables(0).Rows(0).Item("fldName") + " - " + Ds_Repo_Device1.Tables(0).Rows(0).Item("Expr4") + " - " + Ds_Repo_Device1.Tables(0).Rows(0).Item("fldNameSite")

    ' The export works on a copy, so filtering it does not touch the dataset shown in the report.
    Dim dsExp As DataSet = Me.Ds_Repo_Device1.Copy()
    If Not eckb1 Then
      ' When eckb1 is False, only rows whose fldKodDevice1 equals "xxx" are kept. Delete on these
      ' freshly filled rows only marks them, so the For Each keeps walking the same collection.
      For Each dr As DataRow In dsExp.Tables(0).Rows
        If dr.Item("fldKodDevice1") <> "xxx" Then
          dr.Delete()
        End If
      Next
    End If
    ' This removes the marked rows from the copy only; the report keeps every row.
    dsExp.AcceptChanges()

    ' A wait cursor is shown during the Excel export and the default cursor is restored after it.
    Me.Cursor = Cursors.WaitCursor
    ' Passes the template name, the sheet name "Place", the filtered copy, its "tblDevice" table,
    ' the header array and colcount to the shared Export_At_Excel routine.
    Export_At_Excel("WorkPlace.xlt", "Place", dsExp, "tblDevice", 12, 12, True, 12, 12, str_hdr, colcount, False)

    Me.Cursor = Cursors.Default
  End Sub
End Class
