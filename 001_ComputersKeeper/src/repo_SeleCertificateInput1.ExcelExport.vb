' Fills an Excel template with the form's text-box values through late-bound COM automation, then
' hands the workbook to the user. add_ex starts Excel, opens oc01.xlt from xlt_dir, and selects
' three named sheets in turn. On each sheet it writes trimmed control text into fixed cells. It
' then reselects the first sheet and makes Excel visible, and each failure stage reports through a
' critical message box.
Partial Public Class repo_SeleCertificateInput1
    Inherits Computers_Keeper.parent

    Private Sub add_ex()

        ' Declared without a type, so every member call on it is late-bound and needs Option
        ' Strict Off.
        Dim xls

        Try
            ' CreateObject throws when Excel is not registered, and the outer Catch handles that
            ' case.
            xls = CreateObject("Excel.Application")
            If Not xls Is Nothing Then

                Try
                    ' With the default arguments, opening a .xlt creates a new workbook based on
                    ' the template, so the template file itself is not edited.
                    xls.WorkBooks.Open(xlt_dir & "\oc01.xlt")
                Catch ex As Exception
                    MsgBox("Шаблон oc01.xlt не найден.", MsgBoxStyle.Critical)
                    ' Quitting here keeps a hidden Excel instance from staying alive after the
                    ' template fails to open.
                    xls.Quit()
                    Exit Sub
                End Try


                Try
                    ' All writes go through ActiveSheet, so each group of cells depends on the
                    ' Select before it. Moving a write above its Select would put the value on
                    ' whichever sheet is active.
                    xls.Sheets("стр1").select
                    xls.ActiveSheet.Range("A7").value = DolDir1.Text.Trim
                    xls.ActiveSheet.Range("E9").value = Rash1.Text.Trim
                    xls.ActiveSheet.Range("R7").value = dolDir.Text.Trim
                    xls.ActiveSheet.Range("V9").value = rash.Text.Trim
                    xls.ActiveSheet.Range("G17").value = NameOrg1.Text.Trim
                    xls.ActiveSheet.Range("C18").value = Adr1.Text.Trim
                    xls.ActiveSheet.Range("U18").value = Tel1.Text.Trim
                    xls.ActiveSheet.Range("G19").value = Bank11.Text.Trim
                    xls.ActiveSheet.Range("B20").value = Bank12.Text.Trim
                    xls.ActiveSheet.Range("K21").value = C1.Text.Trim
                    xls.ActiveSheet.Range("G22").value = NameOrg2.Text.Trim
                    xls.ActiveSheet.Range("C23").value = Adr2.Text.Trim
                    xls.ActiveSheet.Range("U23").value = Tel2.Text.Trim
                    xls.ActiveSheet.Range("G24").value = Bank21.Text.Trim
                    xls.ActiveSheet.Range("B25").value = Bank22.Text.Trim
                    xls.ActiveSheet.Range("K26").value = C2.Text.Trim
                    xls.ActiveSheet.Range("H27").value = Osn1.Text.Trim
                    xls.ActiveSheet.Range("B29").value = Osn2.Text.Trim
                    xls.ActiveSheet.Range("W27").value = Np.Text.Trim
                    ' This is the only cell filled from a call (Add_RecDate on Dp) rather than
                    ' from a control's trimmed text.
                    xls.ActiveSheet.Range("W28").value = Add_RecDate(Dp)
                    xls.ActiveSheet.Range("W33").value = Okfo.Text.Trim
                    xls.ActiveSheet.Range("W35").value = fldIn.Text.Trim
                    xls.ActiveSheet.Range("W36").value = fldSn.Text.Trim
                    xls.ActiveSheet.Range("G40").value = N1.Text.Trim
                    xls.ActiveSheet.Range("B42").value = N2.Text.Trim
                    xls.ActiveSheet.Range("M43").value = M.Text.Trim

                    xls.Sheets("стр2").select
                    xls.ActiveSheet.Range("T8").value = Price.Text.Trim
                    xls.ActiveSheet.Range("W8").value = Y.Text.Trim
                    xls.ActiveSheet.Range("G29").value = Har1.Text.Trim
                    xls.ActiveSheet.Range("B30").value = Har2.Text.Trim

                    xls.Sheets("стр3").select
                    xls.ActiveSheet.Range("K3").value = Tu.Text.Trim
                    xls.ActiveSheet.Range("R3").value = Dor.Text.Trim
                    xls.ActiveSheet.Range("F10").value = Z1.Text.Trim
                    xls.ActiveSheet.Range("B11").value = Z2.Text.Trim
                    xls.ActiveSheet.Range("J14").value = Td.Text.Trim
                    xls.ActiveSheet.Range("H17").value = Dol1.Text.Trim
                    xls.ActiveSheet.Range("U17").value = Fio1.Text.Trim
                    xls.ActiveSheet.Range("H19").value = Dol2.Text.Trim
                    xls.ActiveSheet.Range("U19").value = Fio2.Text.Trim
                    xls.ActiveSheet.Range("H21").value = Dol3.Text.Trim
                    xls.ActiveSheet.Range("U21").value = Fio3.Text.Trim
                    xls.ActiveSheet.Range("C24").value = Dol4.Text.Trim
                    xls.ActiveSheet.Range("G26").value = Fio4.Text.Trim
                    xls.ActiveSheet.Range("Q24").value = Dol5.Text.Trim
                    xls.ActiveSheet.Range("U26").value = Fio5.Text.Trim
                    xls.ActiveSheet.Range("W41").value = Fio6.Text.Trim

                    ' Reselecting the first sheet makes the workbook open on it when shown.
                    xls.Sheets("стр1").select
                Catch ex As Exception
                    ' Cells written before the failure keep their values, and Excel is still made
                    ' visible below with a partly filled workbook.
                    MsgBox("Ошибка при заполнении полей.", MsgBoxStyle.Critical)
                End Try

                ' On success Excel is never quit, so the running instance is left to the user.
                xls.Visible = True
            Else
                MsgBox("Excel не найден.", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            ' This also catches errors not handled inside, such as a failing Quit or Visible, and
            ' shows the same message.
            MsgBox("Excel не найден.", MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
