' Loads one certificate record into the form's text boxes and, if the user confirms, overwrites
' some of them with details of a device and of the place or person it is assigned to.
' TypeOfVersion picks the data path: "0" uses OLE DB adapters with positional ? parameters on
' S_Con, while "1" builds SqlDataAdapters on a new SqlConnection from S_Con1 and binds named @
' parameters. Both paths fill the same dataset, Ds_repo_SeleCertificateInput1, which is cleared
' first so that row 0 of each table is the row just loaded. The steps run in a fixed order: fill
' the certificate, insert a placeholder if none exists, display it, then look up the device, place
' and person, with the person lookup last so it wins over the place.
Imports System.Data.SqlClient
Partial Public Class repo_SeleCertificateInput
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Sets the connection strings, loads or seeds the certificate and fills the text boxes. The
    ''' later device, place and people lookups change only the text boxes; no save follows them
    ''' here.
    ''' </summary>
    Private Sub init_comp()
        ' Both OLE DB connection objects point at S_Con, while the "1" branch uses S_Con1, so each
        ' mode needs its own connection string set.
        odc.ConnectionString = S_Con
        OleDbConnection1.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            ' The three OLE DB queries join device, place and person records to their lookup
            ' tables and filter on one key through a single positional ? placeholder. Because
            ' these are INNER JOINs, a record whose supplier, type, model, shop, firm or site key
            ' has no match returns no row.
            sdaDevice.SelectCommand.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM ((tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodDevice = ?)"
            sdaPlace.SelectCommand.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPlace.fldKodPlace, tblSprPlace.fldKodFirm, tblSprPlace.fldKodShop, tblSprPlace.fldKodSite, tblSprPlace.fldKodPeople, tblSprPlace.fldName, tblSprPlace.fldNetName, tblSprPlace.fldKodDomain, tblSprPlace.fldOperator, tblSprPlace.fldNote, tblSprPlace.fldIconPlace, tblSprPlace.fldHar, tblSprPlace.fldAdr, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM ((tblSprPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblSprPlace.fldKodPlace = ?)"
            sdaPeople.SelectCommand.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPeople.fldKodFirm, tblSprPeople.fldKodShop, tblSprPeople.fldKodSite, tblSprPeople.fldKodPeople, tblSprPeople.fldFio, tblSprPeople.fldTn, tblSprPeople.fldAdr, tblSprPeople.fldNetName, tblSprPeople.fldPhone, tblSprPeople.fldKodDomain, tblSprPeople.fldIco, tblSprPeople.fldOperator, tblSprPeople.fldNote, tblSprPeople.fldDol, tblSprPeople.fldKodPlace, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM ((tblSprPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblSprPeople.fldKodPeople = ?)"
            ' Clearing empties every table in the dataset, so device, place or person rows left
            ' from an earlier call cannot be read as row 0 below.
            Ds_repo_SeleCertificateInput1.Clear()

            ' Fill(DataSet) names no table, so where the rows land depends on the adapter's table
            ' mappings; the code below reads them from tblCertificate.
            sdaAkt.Fill(Ds_repo_SeleCertificateInput1)
        End If
        If TypeOfVersion = "1" Then
            ' A new SqlConnection is made on every call; a SqlDataAdapter opens a closed
            ' connection for each Fill and closes it again afterwards.
            odc1 = New SqlConnection(S_Con1)


            ' These SQL Server queries have no WHERE clause yet. Before each lookup below,
            ' CommandText is replaced by a version filtered on a named @ parameter. The joins are
            ' written without the nested parentheses used in the OLE DB text.
            sdaSQLDevice = New SqlDataAdapter("SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel ", odc1)

            ' Each SqlCommandBuilder is tied to its adapter and derives insert, update and delete
            ' commands from that adapter's SelectCommand when an update runs.
            cb1 = New SqlCommandBuilder(sdaSQLDevice)

            sdaSQLPlace = New SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPlace.fldKodPlace, tblSprPlace.fldKodFirm, tblSprPlace.fldKodShop, tblSprPlace.fldKodSite, tblSprPlace.fldKodPeople, tblSprPlace.fldName, tblSprPlace.fldNetName, tblSprPlace.fldKodDomain, tblSprPlace.fldOperator, tblSprPlace.fldNote, tblSprPlace.fldIconPlace, tblSprPlace.fldHar, tblSprPlace.fldAdr, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM tblSprPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite ", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLPlace)

            sdaSQLPeople = New SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPeople.fldKodFirm, tblSprPeople.fldKodShop, tblSprPeople.fldKodSite, tblSprPeople.fldKodPeople, tblSprPeople.fldFio, tblSprPeople.fldTn, tblSprPeople.fldAdr, tblSprPeople.fldNetName, tblSprPeople.fldPhone, tblSprPeople.fldKodDomain, tblSprPeople.fldIco, tblSprPeople.fldOperator, tblSprPeople.fldNote, tblSprPeople.fldDol, tblSprPeople.fldKodPlace, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM tblSprPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite ", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLPeople)
            Ds_repo_SeleCertificateInput1.Clear()

            ' Reusing sdaAkt's CommandText keeps both modes on the same certificate query, so that
            ' text has to be accepted by both providers.
            sdaSQLAkt = New SqlDataAdapter(sdaAkt.SelectCommand.CommandText, odc1)
            cb4 = New SqlCommandBuilder(sdaSQLAkt)
            ' Unlike the OLE DB branch, the target table is named here explicitly.
            sdaSQLAkt.Fill(Ds_repo_SeleCertificateInput1, "tblCertificate")

        End If

        ' When no certificate is stored, a row is created so that the display block below always
        ' has a row 0 and the record can be saved.
        If (Ds_repo_SeleCertificateInput1.tblCertificate.Count = 0) Then
            Dim rowInsert As DataRow
            rowInsert = Ds_repo_SeleCertificateInput1.Tables("tblCertificate").NewRow

            ' Every listed column gets the string "?". For example, on a first run against an
            ' empty table, every text box filled below shows "?" until the user or the device
            ' lookup changes it.
            rowInsert("fldKod") = "?"
            rowInsert("fldDolDir") = "?"
            rowInsert("fldRash") = "?"
            rowInsert("fldNameOrg") = "?"
            rowInsert("fldTime") = "?"
            rowInsert("fldIn") = "?"
            rowInsert("fldSn") = "?"
            rowInsert("fldOrder") = "?"
            rowInsert("fldName") = "?"
            rowInsert("fldSupp") = "?"
            rowInsert("fldShop") = "?"
            rowInsert("fldBillDate") = "?"
            rowInsert("fldBillNom") = "?"
            rowInsert("fldGw") = "?"
            rowInsert("fldDw") = "?"
            rowInsert("fldNom") = "?"
            rowInsert("fldPass") = "?"
            rowInsert("fldHar") = "?"
            rowInsert("fldCondition") = "?"
            rowInsert("fldCompletion") = "?"
            rowInsert("fldTest") = "?"
            rowInsert("fldConclusion") = "?"
            rowInsert("fldDocumentation") = "?"
            rowInsert("fldKom1") = "?"
            rowInsert("fldKom2") = "?"
            rowInsert("fldKom3") = "?"
            rowInsert("fldKom4") = "?"
            rowInsert("fldKom5") = "?"
            rowInsert("fldFio1") = "?"
            rowInsert("fldFio2") = "?"
            rowInsert("fldFio3") = "?"
            rowInsert("fldFio4") = "?"
            rowInsert("fldFio5") = "?"
            rowInsert("fldFio6") = "?"
            rowInsert("fldBasis") = "?"
            rowInsert("fldKom6") = "?"
            rowInsert("fldFio7") = "?"

            rowInsert("fldOf") = "?"
            rowInsert("fldName1") = "?"

            ' Rows.Add sets the row's state to Added, so the update_table call that follows has a
            ' pending insert to send.
            Ds_repo_SeleCertificateInput1.Tables("tblCertificate").Rows.Add(rowInsert)
            'REMARK: Add the rowInsert to the dataset & tabke, this makes it a recognise one entry
            If TypeOfVersion = "0" Then
                ' update_table receives the dataset, the adapter for the active mode, the table
                ' name and "fldKod" as the key column name. The adapter must match TypeOfVersion,
                ' or the row would be sent through the other mode's connection.
                update_table(Ds_repo_SeleCertificateInput1, sdaAkt, "tblCertificate", "fldKod")
            End If
            If TypeOfVersion = "1" Then
                update_table(Ds_repo_SeleCertificateInput1, sdaSQLAkt, "tblCertificate", "fldKod")
            End If
        End If


        ' Each text box takes the trimmed value from row 0. fldKod, fldSn, fldBillDate and
        ' fldBillNom are loaded but not shown in any box here.
        If Ds_repo_SeleCertificateInput1.tblCertificate.Count > 0 Then
            ' Trim removes leading and trailing spaces, so values stored with space padding
            ' display without it.
            dolDir.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldDolDir)
            rash.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldRash)
            rash.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldRash)
            nameOrg.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldNameOrg)
            time.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldTime)
            inv.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldIn)
            order.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldOrder)
            nameD.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldName)
            supp.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldSupp)
            shop.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldShop)

            gw.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldGw)
            dw.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldDw)
            pass.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldPass)
            basisT.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldBasis)
            har.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldHar)
            condition.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldCondition)
            completion.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldCompletion)
            test.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldTest)
            conclusion.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldConclusion)
            documentation.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldDocumentation)
            kom1.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom1)
            kom2.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom2)
            kom3.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom3)
            kom4.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom4)
            kom5.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom5)
            kom6.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldKom6)
            fio1.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio1)
            fio2.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio2)
            fio3.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio3)
            fio4.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio4)
            fio5.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio5)
            fio6.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio6)
            fio7.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldFio7)
            name1.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldName1)
            _of.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldOf)

            nom.Text = Trim(Ds_repo_SeleCertificateInput1.tblCertificate.Item(0).fldNom)

        End If


        ' OK on the prompt (text s1, title s2) lets device data overwrite fields. Cancel keeps
        ' every value loaded from the certificate.
        If MsgBox(s1, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, s2) = MsgBoxResult.Ok Then

            If TypeOfVersion = "0" Then
                ' strKodDevice is set through the parameter named fldKodDevice, which OLE DB binds
                ' by position to the single ? in the device query.
                sdaDevice.SelectCommand.Parameters.Item("fldKodDevice").Value = strKodDevice
                sdaDevice.Fill(Ds_repo_SeleCertificateInput1)
            End If
            If TypeOfVersion = "1" Then
                ' The filtered query replaces the unfiltered text set in the "1" branch above.
                ' Parameters are cleared first so that a repeated call never keeps an old
                ' @fldKodDevice next to the new one.
                sdaSQLDevice.SelectCommand.CommandText = "SELECT tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodDevice=@fldKodDevice) "
                sdaSQLDevice.SelectCommand.Parameters.Clear()
                ' If(strKodDevice, "") passes an empty string instead of Nothing, so the parameter
                ' always carries a value when the query runs.
                sdaSQLDevice.SelectCommand.Parameters.AddWithValue("@fldKodDevice", If(strKodDevice, ""))
                sdaSQLDevice.Fill(Ds_repo_SeleCertificateInput1, "tblDevice")
            End If
            Dim s As String = ""
            Dim ss As String = ""
            ' Every device-based change needs at least one device row. When there is none, the
            ' text boxes keep the certificate values and the place and people lookups are skipped.
            If Ds_repo_SeleCertificateInput1.tblDevice.Count > 0 Then

                ' The inventory and serial numbers replace the certificate values only when the
                ' device value is non-blank after trimming.
                s = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldInvNom)
                If s <> "" Then
                    inv.Text = s
                End If

                s = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldSerNom)
                If s <> "" Then
                    nom.Text = s
                End If
                ' fldName here is the supplier name selected from tblSprSupplier in the device
                ' query. ss collects the supply description, starting from that name.
                s = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldName)
                ss = s
                s = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldBillNom)
                If s <> "" Then
                    ' The Russian phrases mean "per invoice No." and "dated". Example: supplier
                    ' "X", bill number "15" and an empty bill date give "X по счету-фактуре № 15",
                    ' with no " от " part appended.
                    ss = ss & " по счету-фактуре № " & s
                End If
                s = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldBillDate)
                If s <> "" Then
                    ss = ss & " от " & s
                End If


                ' Only a fully blank description leaves supp untouched. A blank supplier with a
                ' bill number still produces text that starts with a space.
                If Trim(ss) <> "" Then
                    supp.Text = ss
                End If

                ' The device name is built from type and model. For example, type "Printer" and
                ' model "M1" give "Printer ( M1 ) ", with a trailing space, and name1 gets a copy.
                ' Unlike the fields above, both are set even when the type or model is blank.
                nameD.Text = Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldNameType) & " ( " & Trim(Ds_repo_SeleCertificateInput1.tblDevice(0).fldNameModel) & " ) "
                name1.Text = nameD.Text
                ' A fldKodPlace equal to the literal "xxx" skips the place lookup; any other code
                ' is looked up.
                If Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPlace <> "xxx" Then


                    If TypeOfVersion = "0" Then
                        ' The device's place code goes through the parameter named fldKodPlace,
                        ' bound by position to the single ? in the place query.
                        sdaPlace.SelectCommand.Parameters.Item("fldKodPlace").Value = Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPlace
                        sdaPlace.Fill(Ds_repo_SeleCertificateInput1)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLPlace.SelectCommand.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPlace.fldKodPlace, tblSprPlace.fldKodFirm, tblSprPlace.fldKodShop, tblSprPlace.fldKodSite, tblSprPlace.fldKodPeople, tblSprPlace.fldName, tblSprPlace.fldNetName, tblSprPlace.fldKodDomain, tblSprPlace.fldOperator, tblSprPlace.fldNote, tblSprPlace.fldIconPlace, tblSprPlace.fldHar, tblSprPlace.fldAdr, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM tblSprPlace INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite WHERE (tblSprPlace.fldKodPlace=@fldKodPlace) "
                        sdaSQLPlace.SelectCommand.Parameters.Clear()
                        ' The filtered place query and the cleared parameter list work as in the
                        ' device lookup. If(..., "") turns a Nothing place code into an empty
                        ' string.
                        sdaSQLPlace.SelectCommand.Parameters.AddWithValue("@fldKodPlace", If(Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPlace, ""))
                        sdaSQLPlace.Fill(Ds_repo_SeleCertificateInput1, "tblSprPlace")
                    End If
                    ' Firm and shop names come from the place record when one is found. If none is
                    ' found, the values shown so far stay.
                    If Ds_repo_SeleCertificateInput1.tblSprPlace.Count > 0 Then
                        nameOrg.Text = Ds_repo_SeleCertificateInput1.tblSprPlace.Item(0).fldNameFirm
                        shop.Text = Ds_repo_SeleCertificateInput1.tblSprPlace.Item(0).fldNameShop
                    End If

                End If
                ' The people lookup runs after the place lookup, so when both find a row, the
                ' person's firm and shop replace the place's. The literal "xxx" skips this lookup
                ' as well.
                If Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPeople <> "xxx" Then
                    If TypeOfVersion = "0" Then
                        ' The person code goes through the parameter named fldKodPeople, again
                        ' bound by position in the OLE DB query.
                        sdaPeople.SelectCommand.Parameters.Item("fldKodPeople").Value = Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPeople
                        sdaPeople.Fill(Ds_repo_SeleCertificateInput1)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLPeople.SelectCommand.CommandText = "SELECT tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite, tblSprPeople.fldKodFirm, tblSprPeople.fldKodShop, tblSprPeople.fldKodSite, tblSprPeople.fldKodPeople, tblSprPeople.fldFio, tblSprPeople.fldTn, tblSprPeople.fldAdr, tblSprPeople.fldNetName, tblSprPeople.fldPhone, tblSprPeople.fldKodDomain, tblSprPeople.fldIco, tblSprPeople.fldOperator, tblSprPeople.fldNote, tblSprPeople.fldDol, tblSprPeople.fldKodPlace, tblSite.fldKodSite AS Expr1, tblSprFirm.fldKodFirm AS Expr2, tblSprShop.fldKodShop AS Expr3 FROM tblSprPeople INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE (tblSprPeople.fldKodPeople=@fldKodPeople) "
                        sdaSQLPeople.SelectCommand.Parameters.Clear()
                        ' As with the place code, a Nothing person code is sent as an empty
                        ' string.
                        sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", If(Ds_repo_SeleCertificateInput1.tblDevice.Item(0).fldKodPeople, ""))
                        sdaSQLPeople.Fill(Ds_repo_SeleCertificateInput1, "tblSprPeople")
                    End If
                    If Ds_repo_SeleCertificateInput1.tblSprPeople.Count > 0 Then
                        ' Unlike the certificate values, firm and shop names are not trimmed here,
                        ' so any padding in them stays in the text boxes.
                        nameOrg.Text = Ds_repo_SeleCertificateInput1.tblSprPeople.Item(0).fldNameFirm
                        shop.Text = Ds_repo_SeleCertificateInput1.tblSprPeople.Item(0).fldNameShop
                    End If

                End If
            End If

        End If


    End Sub


End Class
