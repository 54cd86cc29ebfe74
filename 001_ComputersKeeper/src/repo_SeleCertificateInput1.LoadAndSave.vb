' Loads one certificate record into the form's text boxes, can overlay details of one device onto
' them, and writes the edited boxes back before the form closes. TypeOfVersion picks the back end:
' "0" uses the existing OleDb adapters sdaAkt and sdaDevice, and "1" builds SqlClient adapters on
' a new connection. Both methods share Ds_repo_seleCertificateNew1 and read or write only row 0 of
' its tblCertificate1 table. In this file sdaSQLAkt is created only in init_comp, so for the "1"
' case init_comp must run before Button1_Click fills and updates through it.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class repo_SeleCertificateInput1
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Reads the stored certificate and creates a placeholder record when none exists, then copies
    ''' that record into the controls. It then asks the user whether to take the inventory number,
    ''' serial number, name and price from the device identified by strKodDevice. update_table is
    ''' called here only for a new placeholder row, so edits reach the database only through
    ''' Button1_Click.
    ''' </summary>
    Private Sub init_comp()

        odc.ConnectionString = S_Con

        ' For a TypeOfVersion other than "0" or "1", neither branch runs and the dataset is
        ' neither cleared nor filled. The empty-table case below then adds the placeholder row but
        ' does not call update_table.
        If TypeOfVersion = "0" Then
            'установка sql-запроса для sdaDevice
            sdaDevice.SelectCommand.CommandText = "SELECT tblDevice.fldPriceU, tblDevice.fldCourseU, tblDevice.fldKodAdd, tblDevice.fldKodPayer, tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM ((tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodDevice = ?)"
            ' Clearing first keeps rows from an earlier load out of the dataset, so Item(0) below
            ' is the record just read.
            Ds_repo_seleCertificateNew1.Clear()

            'заполнение Ds_repo_seleCertificate1 из БД Microsoft Access
            sdaAkt.Fill(Ds_repo_seleCertificateNew1)
        End If

        ' The SQL Server path builds its connection and adapters again on every call. odc1 must be
        ' created first because both adapters below take it as their connection.
        If TypeOfVersion = "1" Then
            ' Строка подключения к БД Microsoft SQL-Server
            odc1 = New SqlConnection(S_Con1)

            'установка sql-запроса для sdaSQLDevice
            sdaSQLDevice = New SqlDataAdapter("SELECT tblDevice.fldPriceU, tblDevice.fldCourseU, tblDevice.fldKodAdd, tblDevice.fldKodPayer, tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel ", odc1)

            ' A SqlCommandBuilder derives insert, update and delete commands from its adapter's
            ' select query when an update needs them. cb1 serves sdaSQLDevice and cb2 serves
            ' sdaSQLAkt.
            cb1 = New SqlCommandBuilder(sdaSQLDevice)

            Ds_repo_seleCertificateNew1.Clear()

            ' The certificate query is reused from sdaAkt's OleDb command text rather than written
            ' out here. That text must therefore run on both Access and SQL Server, and changing
            ' it changes both back ends.
            sdaSQLAkt = New SqlDataAdapter(sdaAkt.SelectCommand.CommandText, odc1)
            cb2 = New SqlCommandBuilder(sdaSQLAkt)
            'заполнение Ds_repo_seleCertificate1 из БД Microsoft SQL-Server
            sdaSQLAkt.Fill(Ds_repo_seleCertificateNew1, "tblCertificate1")
        End If

        'Если таблица пустая тогда добавляем новую запись
        If Ds_repo_seleCertificateNew1.tblCertificate1.Count = 0 Then
            Dim row As DataRow
            ' Every column, including the key column fldK that is passed to update_table, gets
            ' "?". This way the copy block below finds text in each field it trims.
            row = Ds_repo_seleCertificateNew1.Tables("tblCertificate1").NewRow

            row("fldK") = "?" ' добавляется первая запись
            row("fldDolDir") = "?"
            row("fldRash") = "?"
            row("fldDolDir1") = "?"
            row("fldRash1") = "?"
            row("fldNameOrg1") = "?"
            row("fldNameOrg2") = "?"
            row("fldAdr1") = "?"
            row("fldAdr2") = "?"
            row("fldTel1") = "?"
            row("fldTel2") = "?"
            row("fldBank11") = "?"
            row("fldBank12") = "?"
            row("fldBank21") = "?"
            row("fldBank22") = "?"
            row("fldC1") = "?"
            row("fldC2") = "?"
            row("fldOsn1") = "?"
            row("fldOsn2") = "?"
            row("fldNp") = "?"
            row("fldDp") = "?"
            row("fldOkfo") = "?"

            row("fldIn") = "?"
            row("fldSn") = "?"

            row("fldN1") = "?"
            row("fldN2") = "?"
            row("fldM") = "?"
            row("fldPrice") = "?"
            row("fldY") = "?"
            row("fldHar1") = "?"
            row("fldHar2") = "?"
            row("fldTu") = "?"
            row("fldDor") = "?"
            row("fldZ1") = "?"
            row("fldZ2") = "?"
            row("fldTd") = "?"
            row("fldDol1") = "?"
            row("fldFio1") = "?"
            row("fldDol2") = "?"
            row("fldFio2") = "?"
            row("fldDol3") = "?"
            row("fldFio3") = "?"
            row("fldDol4") = "?"
            row("fldFio4") = "?"
            row("fldDol5") = "?"
            row("fldFio5") = "?"
            row("fldFio6") = "?"

            ' The row joins the table before update_table is called, and the call receives the
            ' adapter that matches the active back end.
            Ds_repo_seleCertificateNew1.Tables("tblCertificate1").Rows.Add(row)
            If TypeOfVersion = "0" Then update_table(Ds_repo_seleCertificateNew1, sdaAkt, "tblCertificate1", "fldK")
            If TypeOfVersion = "1" Then update_table(Ds_repo_seleCertificateNew1, sdaSQLAkt, "tblCertificate1", "fldK")
        End If

        ' An empty table has just received the placeholder row, so this condition holds on every
        ' path through init_comp. Each field is trimmed on the way in, so blanks stored at the
        ' ends of a value do not appear in the text boxes.
        If Ds_repo_seleCertificateNew1.tblCertificate1.Count > 0 Then

            dolDir.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDolDir.Trim
            rash.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldRash.Trim
            DolDir1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDolDir1.Trim
            Rash1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldRash1.Trim
            NameOrg1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNameOrg1.Trim
            NameOrg2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNameOrg2.Trim
            Adr1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldAdr1.Trim
            Adr2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldAdr2.Trim
            Tel1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTel1.Trim
            Tel2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTel2.Trim
            Bank11.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank11.Trim
            Bank12.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank12.Trim
            Bank21.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank21.Trim
            Bank22.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank22.Trim
            C1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldC1.Trim
            C2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldC2.Trim
            Osn1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOsn1.Trim
            Osn2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOsn2.Trim
            Np.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNp.Trim
            ' The date goes through Set_RecDate into Dp instead of a Text assignment.
            ' Button1_Click writes it back with Add_RecDate, so the two helpers must stay
            ' compatible for the date to survive a load and save.
            Set_RecDate(Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDp.Trim, Dp)
            Okfo.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOkfo.Trim

            ' The inventory and serial numbers are first shown from the certificate. The device
            ' block below may replace them.
            fldIn.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldIn.Trim
            fldSn.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldSn.Trim
            N1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldN1.Trim
            N2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldN2.Trim
            M.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldM.Trim
            Price.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldPrice.Trim
            Y.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldY.Trim
            Har1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldHar1.Trim
            Har2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldHar2.Trim
            Tu.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTu.Trim
            Dor.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDor.Trim
            Z1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldZ1.Trim
            Z2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldZ2.Trim
            Td.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTd.Trim
            Dol1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol1.Trim
            Fio1.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio1.Trim
            Dol2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol2.Trim
            Fio2.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio2.Trim
            Dol3.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol3.Trim
            Fio3.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio3.Trim
            Dol4.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol4.Trim
            Fio4.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio4.Trim
            Dol5.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol5.Trim
            Fio5.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio5.Trim
            Fio6.Text = Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio6.Trim

        End If

        ' The device overlay happens only when the user answers OK to the prompt built from s1 and
        ' s2. On Cancel the form keeps the certificate values just loaded.
        If MsgBox(s1, vbOKCancel + vbQuestion, s2) = vbOK Then

            If TypeOfVersion = "0" Then
                ' OleDb binds the ? placeholder in the query by position. This line only sets the
                ' value of a parameter named fldKodDevice that the adapter must already hold.
                sdaDevice.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
                sdaDevice.Fill(Ds_repo_seleCertificateNew1)
            End If

            ' The unfiltered query given to sdaSQLDevice when it was created is replaced here,
            ' before any fill, by one filtered on @fldKodDevice. Only the chosen device's row is
            ' fetched.
            If TypeOfVersion = "1" Then
                'SQL-запрос к БД Microsoft SQL-Server
                sdaSQLDevice.SelectCommand.CommandText = "SELECT tblDevice.fldPriceU, tblDevice.fldCourseU, tblDevice.fldKodAdd, tblDevice.fldKodPayer, tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprSupplier.fldName, tblDevice.fldKodDevice, tblDevice.fldKodPlace, tblDevice.fldKodPeople, tblDevice.fldKodType, tblDevice.fldKodModel, tblDevice.fldKodSupplier, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldWayBillNom, tblDevice.fldWayBillDate, tblDevice.fldBillNom, tblDevice.fldBillDate, tblDevice.fldPayNom, tblDevice.fldPayDate, tblDevice.fldGarNom, tblDevice.fldGarDate, tblDevice.fldGarPeriod, tblDevice.fldGarTo, tblDevice.fldPrice, tblDevice.fldKodState, tblDevice.fldKodDriver, tblDevice.fldMakeDate, tblDevice.fldLiquidate, tblDevice.fldKodLiquidate, tblDevice.fldDatePlacing, tblDevice.fldFioPlacing, tblDevice.fldKodPlacing, tblDevice.fldProf, tblDevice.fldHistoryProf, tblDevice.fldHistoryMove, tblDevice.fldKodDevice1, tblDevice.fldKodDepot, tblDevice.fldOperator, tblDevice.fldNote, tblDevice.fldDatePost, tblDevice.fldKompl, tblDevice.fldRas, tblDevice.fldKodDeviceOld, tblSprModel.fldKodModel AS Expr1, tblSprSupplier.fldKodSupplier AS Expr2, tblSprType.fldKodType AS Expr3 FROM tblDevice INNER JOIN tblSprSupplier ON tblDevice.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel WHERE (tblDevice.fldKodDevice=@fldKodDevice) "
                ' After these two lines the command holds exactly one @fldKodDevice parameter,
                ' even if it held parameters before. The parameter's type is inferred from the
                ' value of strKodDevice.
                sdaSQLDevice.SelectCommand.Parameters.Clear()
                sdaSQLDevice.SelectCommand.Parameters.AddWithValue("@fldKodDevice", strKodDevice)
                ' Device rows go into their own tblDevice table, so the certificate row at
                ' tblCertificate1 Item(0) is left untouched.
                sdaSQLDevice.Fill(Ds_repo_seleCertificateNew1, "tblDevice")
            End If

            Dim s1_1, s2_2 As String
            s1_1 = ""
            s2_2 = ""
            ' If no device matches strKodDevice, or the user's back end is neither "0" nor "1",
            ' tblDevice stays empty and the form keeps the certificate values.
            If Ds_repo_seleCertificateNew1.tblDevice.Count > 0 Then
                s1_1 = Trim(Ds_repo_seleCertificateNew1.tblDevice.Item(0).fldInvNom)
                ' A blank inventory or serial number on the device does not wipe what the
                ' certificate holds, because only non-empty values replace the text.
                If s1_1 <> "" Then
                    fldIn.Text = s1_1
                End If
                s1_1 = Trim(Ds_repo_seleCertificateNew1.tblDevice.Item(0).fldSerNom)
                If s1_1 <> "" Then
                    fldSn.Text = s1_1
                End If

                ' Type and model are combined with spaced brackets. For example, type "Printer"
                ' and model "LJ 1100" give "Printer ( LJ 1100 ) ", with a trailing space. Unlike
                ' the two numbers above, N1 is overwritten even when the parts are blank.
                N1.Text = Trim(Ds_repo_seleCertificateNew1.tblDevice.Item(0).fldNameType) + " ( " + Trim(Ds_repo_seleCertificateNew1.tblDevice.Item(0).fldNameModel) + " ) "
                ' Price is also overwritten unconditionally. ToString turns the device's fldPrice
                ' into text whatever its column type, using the current culture for numbers.
                Price.Text = Ds_repo_seleCertificateNew1.tblDevice.Item(0).fldPrice.ToString.Trim
            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves the form. It rereads the certificate row, overwrites its fields with the current
    ''' control contents, hands the row to update_table with the adapter of the active back end,
    ''' then calls add_ex and closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Clear empties every table of the dataset, including the tblDevice rows from init_comp.
        ' The refill reads the certificate as it is stored now, so the edits below are applied to
        ' a fresh copy of the record.
        Ds_repo_seleCertificateNew1.Clear()
        If TypeOfVersion = "0" Then
            'заполнение Ds_repo_seleCertificate1 из БД Microsoft Access
            sdaAkt.Fill(Ds_repo_seleCertificateNew1)
        End If

        If TypeOfVersion = "1" Then
            'заполнение Ds_repo_seleCertificate1 из БД Microsoft SQL-Server
            sdaSQLAkt.Fill(Ds_repo_seleCertificateNew1, "tblCertificate1")
        End If

        ' If the table comes back empty, or TypeOfVersion is neither "0" nor "1" so no fill ran,
        ' nothing is written. add_ex and Close below still run in that case.
        If Ds_repo_seleCertificateNew1.tblCertificate1.Count > 0 Then
            ' Values are written back untrimmed. Blanks typed at the ends of a value reach the
            ' database and are removed only when init_comp reads the record again.
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDolDir = dolDir.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldRash = rash.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDolDir1 = DolDir1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldRash1 = Rash1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNameOrg1 = NameOrg1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNameOrg2 = NameOrg2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldAdr1 = Adr1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldAdr2 = Adr2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTel1 = Tel1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTel2 = Tel2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank11 = Bank11.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank12 = Bank12.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank21 = Bank21.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldBank22 = Bank22.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldC1 = C1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldC2 = C2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOsn1 = Osn1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOsn2 = Osn2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldNp = Np.Text
            ' Add_RecDate turns the Dp control back into the stored date text, reversing the
            ' Set_RecDate call in init_comp.
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDp = Add_RecDate(Dp)
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldOkfo = Okfo.Text

            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldIn = fldIn.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldSn = fldSn.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldN1 = N1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldN2 = N2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldM = M.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldPrice = Price.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldY = Y.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldHar1 = Har1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldHar2 = Har2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTu = Tu.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDor = Dor.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldZ1 = Z1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldZ2 = Z2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldTd = Td.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol1 = Dol1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio1 = Fio1.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol2 = Dol2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio2 = Fio2.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol3 = Dol3.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio3 = Fio3.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol4 = Dol4.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio4 = Fio4.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldDol5 = Dol5.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio5 = Fio5.Text
            Ds_repo_seleCertificateNew1.tblCertificate1.Item(0).fldFio6 = Fio6.Text

            'Модификация таблицы tblCertificate1
            If TypeOfVersion = "0" Then update_table(Ds_repo_seleCertificateNew1, sdaAkt, "tblCertificate1", "fldK")
            If TypeOfVersion = "1" Then update_table(Ds_repo_seleCertificateNew1, sdaSQLAkt, "tblCertificate1", "fldK")

        End If

        ' add_ex runs after the save attempt and before the form closes, whether or not a row was
        ' written.
        add_ex()

        Me.Close()

    End Sub

End Class
