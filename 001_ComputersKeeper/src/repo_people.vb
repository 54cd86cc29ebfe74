' Shows a Crystal report of the devices assigned to one employee and exports the same rows to an
' Excel template. On construction, init_comp picks label text by Module_main.Lang and fills
' Ds_repo_people1 for the employee in Module_main.strKodPeople. It fills through either the
' designer adapter or a SqlClient adapter, chosen by Module_main.TypeOfVersion. It then binds that
' dataset to the rp_people report and its "parent" subreport, and pushes the labels in as report
' parameters through app_par and app_par_sub. The menu handler later reuses the filled dataset, so
' it relies on init_comp having run.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.SqlClient
Public Class repo_people

    ''' <summary>
    ''' Report captions, in Russian by default; init_comp replaces them with English text when
    ''' Module_main.Lang is "2". Each one is sent to the report parameter whose name matches the
    ''' field name.
    ''' </summary>
    Dim s1 As String = "Перечень устройств, закрепленных за сотрудником"
    Dim s2 As String = "ФИО"
    Dim s3 As String = "Должность"
    Dim s4 As String = "Наименование, серийный номер, инвентарный номер"
    Dim s5 As String = "Подпись"
    Dim s6 As String = "Дата"
    Dim s9 As String = "Комплектующие в устройстве:"
    Dim s10 As String = " сер.№ "
    Dim s11 As String = " инв.№ "

    Dim s12 As String = " уст. "


    ''' <summary>
    ''' These are created only in the TypeOfVersion "1" branch and stay Nothing for version "0".
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQL_Device As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' The captions are passed by value when the app_par calls run, so any change to s1–s12 after
    ''' those calls would not reach the report.
    ''' </summary>
    Private Sub init_comp()

        If Module_main.Lang = "2" Then
            Me.Text = "The data on the employee"
            s1 = "The list of devices fixed behind the employee"
            s2 = "Employee"
            s3 = "Post"
            s4 = "The name, serial number, number on a card file"
            s5 = "Signature"
            s6 = "Date"
            s9 = "Components in device:"

            s10 = " sn N "
            s11 = " in N "

            s12 = " set. "
        End If

        ' The designer connection gets Module_main.S_Con, while the SqlClient branch below opens
        ' its own connection from S_Con1.
        odc.ConnectionString = Module_main.S_Con

        Dim r As New rp_people


        ' Empties the dataset so that after the fill it holds only rows for the current employee.
        Ds_repo_people1.Clear()

        If Module_main.TypeOfVersion = "0" Then

            ' Uses the same columns, joins and filter as the SqlClient query below, written with
            ' nested parentheses around the joins and a positional ? placeholder. Rows are ordered
            ' by fldKodDevice1, then inventory number, then type name, so rows sharing
            ' fldKodDevice1 sit together.
            sda_Device.SelectCommand.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprFirm.fldName, tblSprShop.fldName AS Expr1, " & _
            "tblSite.fldNameSite, tblSprPeople.fldFio, tblSprPeople.fldDol, tblDevice.fldKodDevice, tblDevice.fldKodPlace, " & _
            "tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, " & _
            "tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, " & _
            "tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, " & _
            "tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, " & _
            "tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, " & _
            "tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, " & _
            "tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, " & _
            "tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprModel.fldKodModel AS Expr2, tblSprPeople.fldKodPeople AS Expr3, tblSprShop.fldKodShop, " & _
            "tblSprType.fldKodType AS Expr4 " & _
            "FROM (((((tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) " & _
            "INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel) INNER JOIN tblSprPeople ON " & _
            "tblDevice.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = " & _
            "tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) " & _
            "INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " & _
            "WHERE (tblDevice.fldKodPeople =?) ORDER BY fldKodDevice1, fldInvNom, tblSprType.fldNameType "

            ' The ? placeholder is filled through the parameter named fldKodPeople that already
            ' exists on the designer adapter's select command.
            sda_Device.SelectCommand.Parameters("fldKodPeople").Value = Module_main.strKodPeople
            sda_Device.Fill(Ds_repo_people1)

        End If

        If Module_main.TypeOfVersion = "1" Then
            odc1 = New SqlConnection(Module_main.S_Con1)
            sdaSQL_Device = New SqlDataAdapter( _
                  "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprFirm.fldName, tblSprShop.fldName AS Expr1, " & _
            "tblSite.fldNameSite, tblSprPeople.fldFio, tblSprPeople.fldDol, tblDevice.fldKodDevice, tblDevice.fldKodPlace, " & _
            "tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, " & _
            "tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, " & _
            "tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, " & _
            "tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, " & _
            "tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, " & _
            "tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, " & _
            "tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, " & _
            "tblSite.fldKodSite, tblSprFirm.fldKodFirm, tblSprModel.fldKodModel AS Expr2, tblSprPeople.fldKodPeople AS Expr3, tblSprShop.fldKodShop, " & _
            "tblSprType.fldKodType AS Expr4 " & _
            "FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN " & _
            "tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel INNER JOIN tblSprPeople ON " & _
            "tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN tblSprFirm ON " & _
            "tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
            "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite" & _
            " WHERE tblDevice.fldKodPeople=@KodPeople ORDER BY fldKodDevice1, fldInvNom, tblSprType.fldNameType ", _
                   odc1)
            ' If() replaces a Nothing employee code with an empty string, so the parameter always
            ' carries a value.
            sdaSQL_Device.SelectCommand.Parameters.AddWithValue("@KodPeople", If(Module_main.strKodPeople, ""))


            cb1 = New SqlCommandBuilder(sdaSQL_Device)

            ' Fills the table named "tblDevice", the same name the Excel export passes. The
            ' version "0" fill passes no table name, so its target follows the designer adapter's
            ' table mappings.
            sdaSQL_Device.Fill(Ds_repo_people1, "tblDevice")
        End If


        Dim pd As CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition

        Dim rdoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim rdocsub As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Opens the subreport named "parent" so its tables can be given a data source separately
        ' from the main report.
        rdocsub = CType(r, CrystalDecisions.CrystalReports.Engine.ReportDocument).OpenSubreport("parent")

        ' The main report and the subreport each read from the first table of their database
        ' definition, and both are bound to the same dataset.
        CType(r, CrystalDecisions.CrystalReports.Engine.ReportDocument).Database.Tables(0).SetDataSource(Ds_repo_people1)

        rdocsub.Database.Tables(0).SetDataSource(Ds_repo_people1)


        ' Module_main.eckb1 goes to the report as text, converted by app_par's String parameter.
        app_par(pd, pfd, "eckb1", Module_main.eckb1, Nothing, r)

        app_par(pd, pfd, "s1", s1, Nothing, r)
        app_par(pd, pfd, "s2", s2, Nothing, r)
        app_par(pd, pfd, "s3", s3, Nothing, r)
        app_par(pd, pfd, "s4", s4, Nothing, r)
        app_par(pd, pfd, "s5", s5, Nothing, r)
        app_par(pd, pfd, "s6", s6, Nothing, r)
        app_par(pd, pfd, "s9", s9, Nothing, r)
        app_par(pd, pfd, "s10", s10, Nothing, r)
        app_par(pd, pfd, "s11", s11, Nothing, r)
        app_par(pd, pfd, "s12", s12, Nothing, r)

        ' s10–s12 are also set on the "parent" subreport's own parameter fields, looked up by
        ' parameter name plus subreport name.
        app_par_sub(pd, pfd, "s10", s10, Nothing, r, "parent")
        app_par_sub(pd, pfd, "s11", s11, Nothing, r, "parent")
        app_par_sub(pd, pfd, "s12", s12, Nothing, r, "parent")



        ' Assigned last, after the data sources and all parameter values are in place.
        rv1.ReportSource = r
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

    End Sub

    ''' <summary>
    ''' Adds one discrete value v to the parameter named name on r, then applies it. Whatever
    ''' callers pass in cv is replaced by pfd.CurrentValues before use, and the value is appended to
    ''' the existing current values. Because d and pfd are ByRef, the caller's pd and pfd end up
    ''' holding the last parameter touched.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, _
                        ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, _
                        ByVal name As String, _
                        ByVal v As String, _
                        ByVal cv As CrystalDecisions.Shared.ParameterValues, _
                        ByRef r As rp_people)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name)

        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Works the same way as app_par, but looks up the field inside the subreport named rname.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, _
                            ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, _
                            ByVal name As String, _
                            ByVal v As String, _
                            ByVal cv As CrystalDecisions.Shared.ParameterValues, _
                            ByRef r As rp_people, _
                            ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Exports the loaded device rows to the People.xlt Excel template, together with a header
    ''' block of name, post and firm taken from the first row.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Dim k As Int32 = 3
        ' With k = 3, rel(k, 2) has rows 0 to 3 and columns 0 to 2. Rows 0–2 are filled, each with
        ' a key in column 0 and its value in column 2, and k travels with the array to
        ' Export_At_Excel.
        Dim rel(k, 2) As String

        rel(0, 0) = "Fio"
        ' Needs at least one loaded row. For an employee with no devices, there is nothing to export.
        If Ds_repo_people1.Tables(0).Rows.Count = 0 Then Exit Sub
        rel(0, 2) = Ds_repo_people1.Tables(0).Rows(0)("fldFio")
        rel(1, 0) = "Dol"
        rel(1, 2) = Ds_repo_people1.Tables(0).Rows(0)("fldDol")
        rel(2, 0) = "Firm"
        ' Joins the firm, shop (Expr1) and site names with " - ", so "A", "B" and "C" give "A - B
        ' - C". Every row is filtered to the same fldKodPeople, so the first row's person columns
        ' stand for all rows.
        rel(2, 2) = Ds_repo_people1.Tables(0).Rows(0)("fldName") + " - " + Ds_repo_people1.Tables(0).Rows(0)("Expr1") + " - " + Ds_repo_people1.Tables(0).Rows(0)("fldNameSite")

        Dim rkndel As DataRow
        Dim dsExp As DataSet = Ds_repo_people1.Copy()

        ' When eckb1 is False, only rows whose fldKodDevice1 equals "xxx" are kept; when it is
        ' True, every row is exported.
        If eckb1 = False Then

            For Each rkndel In dsExp.Tables(0).Rows

                If rkndel("fldKodDevice1") <> "xxx" Then
                    ' Delete on a row loaded by Fill only marks it as Deleted and leaves the Rows
                    ' collection unchanged, so deleting inside this For Each does not disturb the
                    ' loop.
                    rkndel.Delete()
                End If

            Next
        End If

        ' Commits the deletions so the marked rows leave the table before export. This is a copy
        ' of the dataset the report is bound to.
        dsExp.AcceptChanges()

        Me.Cursor = Cursors.WaitCursor
        ' Export_At_Excel is given the table name "tblDevice", the name the SqlClient fill uses,
        ' along with the copy that has the filtered rows.
        Module_main.Export_At_Excel("People.xlt", "People", dsExp, "tblDevice", 12, 12, True, 12, 12, rel, k, False)
        Me.Cursor = Cursors.Default

    End Sub
End Class
