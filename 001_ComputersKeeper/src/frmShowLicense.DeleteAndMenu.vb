Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class frmShowLicense
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' OleDb adapters serve TypeOfVersion "0" and SqlClient adapters serve "1". Each pair targets
    ''' the same tables (licenses, program catalog, installations).
    ''' </summary>
    Dim daLic As OleDbDataAdapter, daP As OleDbDataAdapter, daPr As OleDbDataAdapter
    Dim daSQLLic As SqlDataAdapter, daSQLP As SqlDataAdapter, daSQLPr As SqlDataAdapter

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim enT As Boolean = False
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы действительно хотите удалить запись.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' Installations belong to a license through tblSprProgramms.fldKodLicense, so the
                ' count joins the two tables.
                Dim iCountP As Double = CDbl(tblCommand1("SELECT COUNT(tblProgramms.fldKodProg) AS q FROM tblProgramms, tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' GROUP BY fldKodLicense"))
                If iCountP > 0 Then
                    If MsgBox("Есть записи об инсталляциях. Вы уверены?" & vbCr & "Записи об инсталляциях будут удалены!", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        ' Each database type needs its own multi-table delete syntax. "0" uses the
                        ' joined "DELETE tblProgramms.*" form, and "1" uses an EXISTS subquery.
                        If TypeOfVersion = "0" Then
                            tblCommand("DELETE tblProgramms.* FROM tblProgramms, tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' ")
                        End If
                        If TypeOfVersion = "1" Then
                            tblCommand("DELETE FROM tblProgramms WHERE EXISTS (SELECT * FROM tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + lsv1.SelectedItems(0).Tag + "') ")
                        End If
                        ' Catalog programs are kept but re-pointed to 'xxx', so they no longer
                        ' refer to the license being deleted.
                        tblCommand("UPDATE tblSprProgramms SET fldKodLicense='xxx' WHERE fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' ")
                        enT = True
                    End If
                Else
                    enT = True
                End If
                If enT Then
                    ' The deletion is logged before the row is removed from tblLicense.
                    setMagazineDele("tblLicense", Nothing, lsv1.SelectedItems(0).Tag)
                    tblCommand("delete from tblLicense where fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' ")
                    Dim iD As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    ' Selection moves to the item that took the deleted one's place, or to the
                    ' last item. Example: removing index 4 of 5 leaves 4 items, so 4 > 3 and index
                    ' 3 is selected.
                    If iD <= lsv1.Items.Count - 1 Then
                        lsv1.Items(iD).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                End If
            End If
            lsv1.Select()
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            ' Any error from clearing the dataset is ignored, so the export goes ahead.
            ds.Clear()
        Catch ex As Exception
        End Try
        Dim sXls, sT, sItem As String
        sXls = "tblLicense"
        sT = "SeleLicense.xlt"
        sItem = "Data"
        If TypeOfVersion = "0" Then
            ' The inner joins drop licenses with no matching firm, supplier or extra row. s_whereF
            ' is appended after the date range.
            daLic.SelectCommand.CommandText = "SELECT tblLicense.*, tblSprFirm.fldName AS fldNameFirm1, tblSprSupplier.fldName AS fldNameSupplier, " & _
             "tblSprDop.fldNameDop AS fldNameDop " & _
             "FROM tblLicense, tblSprFirm, tblSprSupplier, tblSprDop " & _
             "WHERE tblLicense.fldKodFirm1=tblSprFirm.fldKodFirm AND tblLicense.fldKodSupplier=tblSprSupplier.fldKodSupplier " & _
             "AND tblLicense.fldKodAdd=tblSprDop.fldKodAdd AND tblLicense.fldDateLicense >= ? AND tblLicense.fldDateLicense <= ? " & s_whereF
            ' OleDb "?" placeholders are bound by position, so the lower bound must remain the
            ' first parameter.
            daLic.SelectCommand.Parameters("fldDateLicense").Value = CDate(d_x1F)
            daLic.SelectCommand.Parameters("fldDateLicense1").Value = CDate(d_x2F)
            daLic.Fill(ds, "tblLicense")
        End If
        If TypeOfVersion = "1" Then
            daSQLLic.SelectCommand.CommandText = "SELECT tblLicense.*, tblSprFirm.fldName as fldNameFirm1, tblSprSupplier.fldName AS fldNameSupplier, " & _
             "tblSprDop.fldNameDop AS fldNameDop " & _
             "FROM tblLicense, tblSprFirm, tblSprSupplier, tblSprDop " & _
             "WHERE tblLicense.fldKodFirm1=tblSprFirm.fldKodFirm AND tblLicense.fldKodSupplier=tblSprSupplier.fldKodSupplier " & _
             "AND tblLicense.fldKodAdd=tblSprDop.fldKodAdd AND tblLicense.fldDateLicense >= @fldDateLicense AND tblLicense.fldDateLicense <= @fldDateLicense1 " & s_whereF
            daSQLLic.SelectCommand.Parameters("@fldDateLicense").Value = CDate(d_x1F)
            daSQLLic.SelectCommand.Parameters("@fldDateLicense1").Value = CDate(d_x2F)
            daSQLLic.Fill(ds, "tblLicense")
        End If
        ' The filled "tblLicense" table is written into the SeleLicense.xlt template.
        Export_At_Excel(sT, sItem, ds, sXls, 10, 7, True, False)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Records one installation of the license kodL at a place or for a person; callers pass "xxx"
    ''' for the other one. The license's program is created in the catalog first if it has none, and
    ''' fldRest then drops by one.
    ''' </summary>
    Private Sub setLicense(ByVal sPlace As String, ByVal sPeople As String, ByVal currentRest As Double, ByVal kodL As String)
        Dim kodPr As String = tblCommand1("SELECT fldKodProgramm FROM tblSprProgramms WHERE fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' ")
        Dim rec As DataRow
        Dim d_ As New DateTimePicker : d_.Value = Today()
        If kodPr = "" Then
            '-- tblSprP ---------------------------------------------------------------------------------------------------
            ds.Clear()
            rec = ds.Tables("tblSprP").NewRow
            ' add_tmp and add_Row handle the key fldKodProgramm, and kodPr is read back from the
            ' same row after update_table.
            add_tmp(rec, "fldKodProgramm")
            rec.Item("fldNameProg") = txtNameP.Text
            rec.Item("fldNameL") = txtNameL.Text
            rec.Item("fldKey") = txtKeyL.Text
            rec.Item("fldNote") = txtNote.Text
            rec.Item("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex)
            rec.Item("fldKodTypeProgram") = arrType(cmbType.SelectedIndex)
            rec.Item("fldCorp") = EmptyString
            rec.Item("fldKodLicense") = kodL
            Call add_Row(ds, rec, "tblSprP", "fldKodProgramm")
            If TypeOfVersion = "0" Then
                update_table(ds, daP, "tblSprP", "fldKodProgramm", rec, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, daSQLP, "tblSprP", "fldKodProgramm", rec, 1)
            End If

            ' From here on, kodPr links the new installation to the catalog program.
            kodPr = rec.Item("fldKodProgramm")
        End If
        ds.Clear()
        rec = ds.Tables("tblP").NewRow
        add_tmp(rec, "fldKodProg")
        rec.Item("fldDateSetup") = Add_RecDate(d_)
        rec.Item("fldBillDate") = Add_RecDate(d_)
        rec.Item("fldKodPlace") = sPlace
        rec.Item("fldKodPeople") = sPeople
        rec.Item("fldNote") = EmptyString
        rec.Item("fldInvNom") = txtInvNom.Text
        rec.Item("fldBillNom") = txtBillNom.Text
        rec.Item("fldKodProgramm") = kodPr
        rec.Item("fldKodSupplier") = arrSupp(cmbSupp.SelectedIndex)
        ' Prices are per unit: the sum divided by quantity times users, rounded to 2 places.
        ' Example: sum 1000, quantity 2, users 5 gives qU 10 and price 100.
        Dim qU As Double = CDbl(txtQ.Text) * CDbl(txtQUsers.Text)
        If qU > 0 Then
            rec.Item("fldPrice") = Math.Round(CDbl(txtSum.Text) / qU, 2)
            rec.Item("fldPrice1") = Math.Round(CDbl(txtSum1.Text) / qU, 2)
            rec.Item("fldPriceU") = Math.Round(CDbl(txtSumU.Text) / qU, 2)
        Else
            ' A zero or negative unit count sets the prices to 0 instead of dividing.
            rec.Item("fldPrice") = 0
            rec.Item("fldPrice1") = 0
            rec.Item("fldPriceU") = 0
        End If
        rec.Item("fldCourseU") = txtCourseU.Text
        rec.Item("fldKodMol") = txtMol.Tag
        Call add_Row(ds, rec, "tblP", "fldKodProg")
        If TypeOfVersion = "0" Then
            update_table(ds, daPr, "tblP", "fldKodProg", rec, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQLPr, "tblP", "fldKodProg", rec, 1)
        End If

        ' The stored and displayed remainder come from currentRest, the value the caller just
        ' checked, not from a fresh read.
        tblCommand("UPDATE tblLicense SET fldRest=" & (currentRest - 1).ToString & " WHERE fldKodLicense='" & kodL & "' ")
        lsv1.SelectedItems(0).SubItems(7).Text = (currentRest - 1).ToString
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' The remainder is checked before the place picker opens, to avoid a useless dialog.
            Dim rest As Double = TestRestOfLicense(lsv1.SelectedItems(0).Tag)
            If rest > 0 Then
                strKodPlace = "xxx"
                enable_SelectPlace = False
                Me.Cursor = Cursors.WaitCursor
                EnSeekPlace = False
                Dim frm As New frmShowPlace
                frm.ShowDialog(Me)
                Me.Cursor = Cursors.Default
                ' frmShowPlace reports back through shared state: enable_SelectPlace and
                ' strKodPlace. The flag is cleared right away, so a later call does not reuse a
                ' stale choice.
                If enable_SelectPlace Then
                    enable_SelectPlace = False
                    ' The remainder is read again because it may have changed while the dialog was
                    ' open.
                    rest = TestRestOfLicense(lsv1.SelectedItems(0).Tag)
                    If rest > 0 Then
                        setLicense(strKodPlace, "xxx", rest, lsv1.SelectedItems(0).Tag)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as MenuItem2, but it assigns the license to a person chosen in frmShowPeople.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim rest As Double = TestRestOfLicense(lsv1.SelectedItems(0).Tag)
            If rest > 0 Then
                strKodPeople = "xxx"
                enable_SelectPeople = False
                Me.Cursor = Cursors.WaitCursor
                EnSeekPeople = False
                Dim frm As New frmShowPeople
                frm.ShowDialog(Me)
                Me.Cursor = Cursors.Default
                If enable_SelectPeople Then
                    enable_SelectPeople = False
                    rest = TestRestOfLicense(lsv1.SelectedItems(0).Tag)
                    If rest > 0 Then
                        setLicense("xxx", strKodPeople, rest, lsv1.SelectedItems(0).Tag)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the positive remainder, or 0 after showing a message. An empty query result means
    ''' the license row no longer exists.
    ''' </summary>
    Private Function TestRestOfLicense(ByVal kodLicense As String) As Double
        Dim s_ As String = tblCommand1("SELECT fldRest FROM tblLicense WHERE fldKodLicense='" & kodLicense & "' ")
        If s_ <> "" Then
            Dim i As Double = CDbl(s_)
            If i > 0 Then
                TestRestOfLicense = i
                Exit Function
            Else
                MsgBox("Остаток в картотеке нулевой", MsgBoxStyle.Exclamation, s2)
                ' A negative remainder is reset to 0 in both the database and list column 7.
                If i < 0 Then
                    tblCommand("UPDATE tblLicense SET fldRest=0 WHERE fldKodLicense='" & kodLicense & "' ")
                    lsv1.SelectedItems(0).SubItems(7).Text = 0
                End If
                TestRestOfLicense = 0
            End If
        Else
            MsgBox("Запись о лицензии не найдена в картотеке." & vbCr & "Возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, s2)
            TestRestOfLicense = 0
        End If
    End Function

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' Only the presence of any installation is checked here.
            Dim s As String = tblCommand1("SELECT tblProgramms.fldKodProg FROM tblProgramms, tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' ")
            If s <> "" Then
                ' frmSeekLicense gets the license through the shared strKodLicense.
                strKodLicense = lsv1.SelectedItems(0).Tag
                Dim f As New frmSeekLicense
                f.ShowDialog(Me)
                s = tblCommand1("SELECT COUNT(tblProgramms.fldKodProg) AS K FROM tblProgramms, tblSprProgramms WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense='" + lsv1.SelectedItems(0).Tag + "' GROUP BY tblSprProgramms.fldKodLicense ")
                If s <> "" Then
                    Dim d As Double = CDbl(s)
                    ' Column 7 is recomputed as quantity times users minus the installation count.
                    ' Example: 3 × 2 − 4 = 2. If no installations remain, the count query returns
                    ' nothing and the column stays unchanged.
                    lsv1.SelectedItems(0).SubItems(7).Text = (CDbl(txtQ.Text) * CDbl(txtQUsers.Text)) - d
                End If
            Else
                MsgBox("Исталляции не найдены.", MsgBoxStyle.Exclamation, s2)
            End If
        End If
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer is set for the clicked column each time, which re-sorts the list.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Call Mset_header(e.Column, CType(sender, ListView)) ' картинка в заголовок
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileProgr)
    End Sub
End Class
