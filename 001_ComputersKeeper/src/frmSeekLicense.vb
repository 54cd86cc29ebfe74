''' <summary>
''' Lists every installation of programs under the license code held in strKodLicense, and lets the
''' user delete an installation, move it to a person or a place, open the linked person or place
''' card, or export the list to Excel. The constructor calls init_comp, which must run first. It
''' builds data adapters for one of two providers: OleDb when TypeOfVersion is "0", SqlClient when
''' it is "1". It then fills the list from the UNION query that SetSelect builds. The shared DataSet
''' ds holds two tables. "tblProg" holds query results shown in lsv1. "tblProgramms" is a one-record
''' buffer that is loaded by fldKodProg before each edit or view. Each list item's Tag carries
''' fldKodProg, the key that every menu action uses to find its record.
''' </summary>
Public Class frmSeekLicense
    Dim iml1 As ImageList
    Private s1 As String = "Запись будет удалена." & Chr(13) & "Вы уверены? "
    Private s2 As String = "Внимание ..."
    ''' <summary>
    ''' s3 through s12 are the ten column headers that init_comp adds in this order, matching strsub
    ''' indices 0 to 9.
    ''' </summary>
    Private s3 As String = "Дата установки"
    Private s4 As String = "Инвентарный номер"
    Private s5 As String = "Регистрационный ключ"
    Private s6 As String = "Организация"
    Private s7 As String = "Подразделение"
    Private s8 As String = "Участок"
    Private s9 As String = "Рабочее место"
    Private s10 As String = "Сотрудник"
    Private s11 As String = "Ответственное лицо"
    Private s12 As String = "Примечание"
    ''' <summary>
    ''' Replaced by the array GlobAccess returns for tblProgramms. Index 0 decides whether rows are
    ''' loaded into the list, index 1 shows the delete item, and index 3 shows both reassign items.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    Dim c As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    Dim daProg As OleDb.OleDbDataAdapter
    Dim cbProg As OleDb.OleDbCommandBuilder
    Dim ds As New DataSet
    Dim cSQL As SqlClient.SqlConnection
    Dim daSQL As SqlClient.SqlDataAdapter
    Dim daSQLProg As SqlClient.SqlDataAdapter
    Dim cbSQLProg As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Copied from the global once, when the form is constructed, so every query in this instance
    ''' uses the license code current at that moment.
    ''' </summary>
    Dim strKodLicenseF As String = strKodLicense
    ''' <summary>
    ''' sF, sF1, sAnd, sFrom and sOr are fragments repeated in each of the four UNION branches, so a
    ''' change here affects every branch alike.
    ''' </summary>
    Private sF As String = " tblProgramms.fldKodProg, tblProgramms.fldDateSetup, tblProgramms.fldInvNom, " & _
        " tblSprProgramms.fldKey, tblProgramms.fldNote "
    Private sF1 As String = ", tblSprFirm.fldName AS fldNameFirm, tblSprShop.fldName AS fldNameShop, tblSite.fldNameSite AS fldNameSite "
    Private sAnd As String = " tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense=tblLicense.fldKodLicense "
    Private sFrom As String = " tblProgramms, tblSprProgramms, tblLicense, tblSprFirm, tblSprShop, tblSite "
    Private sOr As String = " ORDER BY tblProgramms.fldDateSetup "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        init_comp()

    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string. Each apostrophe is doubled so the
    ''' value can sit inside a single-quoted SQL literal; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlQuote(ByVal v As Object) As String
        Return Replace(CStr(v & ""), "'", "''")
    End Function

    Private Sub init_comp()

        ArrGlF1 = GlobAccess("tblProgramms")
        MenuItem2.Visible = ArrGlF1(1)
        MenuItem3.Visible = ArrGlF1(3)
        MenuItem4.Visible = ArrGlF1(3)
        ' Each later data access in this form repeats this same test on TypeOfVersion and takes
        ' the matching adapter.
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            ' The single space is a placeholder; CommandText is replaced with SetSelect output
            ' before every Fill.
            da = New OleDb.OleDbDataAdapter(" ", c)
            ' The TOP 1 fill creates the "tblProgramms" table with its schema in ds. The command
            ' builder generates update commands for this adapter; UpdateProgramms later swaps its
            ' select for a fldKodProg lookup on the same table.
            daProg = New OleDb.OleDbDataAdapter("SELECT TOP 1 * FROM tblProgramms ", c)
            cbProg = New OleDb.OleDbCommandBuilder(daProg)
            daProg.Fill(ds, "tblProgramms")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter(" ", cSQL)
            daSQLProg = New SqlClient.SqlDataAdapter("SELECT TOP 1 * FROM tblProgramms ", cSQL)
            cbSQLProg = New SqlClient.SqlCommandBuilder(daSQLProg)
            daSQLProg.Fill(ds, "tblProgramms")
        End If

        Dim r As DataRow
        Dim itm As ListViewItem
        ' With r False the key argument "xxx" is ignored, so the query returns all installations
        ' of the license.
        Dim strSr As String = SetSelect(False, "xxx")
        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = strSr
            da.Fill(ds, "tblProg")
        End If
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = strSr
            daSQL.Fill(ds, "tblProg")
        End If
        ' The list holds a single image taken from pct1, so image index 0 on every item shows it.
        iml1 = New ImageList
        iml1.Images.Add(pct1.Image)
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add(s3, 90, HorizontalAlignment.Center)
        lsv1.Columns.Add(s4, 70, HorizontalAlignment.Left)
        lsv1.Columns.Add(s5, 130, HorizontalAlignment.Left)
        lsv1.Columns.Add(s6, 120, HorizontalAlignment.Left)
        lsv1.Columns.Add(s7, 120, HorizontalAlignment.Left)
        lsv1.Columns.Add(s8, 120, HorizontalAlignment.Left)
        lsv1.Columns.Add(s9, 140, HorizontalAlignment.Left)
        lsv1.Columns.Add(s10, 140, HorizontalAlignment.Left)
        lsv1.Columns.Add(s11, 140, HorizontalAlignment.Left)
        lsv1.Columns.Add(s12, 130, HorizontalAlignment.Left)
        Dim strsub(9) As String
        ' When ArrGlF1(0) is False, the columns are still built but the list stays empty.
        If ArrGlF1(0) Then
            For Each r In ds.Tables("tblProg").Rows
                strsub(0) = r("fldDateSetup")
                strsub(1) = r("fldInvNom")
                strsub(2) = r("fldKey")
                strsub(3) = r("fldNameFirm")
                strsub(4) = r("fldNameShop")
                strsub(5) = r("fldNameSite")
                strsub(6) = r("fldNamePlace")
                strsub(7) = r("fldNamePeople")
                strsub(8) = r("fldNameMol")
                strsub(9) = r("fldNote")
                itm = New ListViewItem(strsub, 0)
                ' The Tag keeps fldKodProg for the delete, reassign and view actions.
                itm.Tag = r("fldKodProg")
                lsv1.Items.Add(itm)
            Next r
            ' Selecting the first row gives the menu actions a target straight away.
            If lsv1.Items.Count > 0 Then lsv1.Items(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Combines four branches with UNION ALL. Two branches find the installation through
    ''' tblSprPlace and two through tblSprPeople. In each pair, one branch joins the responsible
    ''' person through tblSprMolPeople and the other takes fldKodMol = 'xxx' with an empty
    ''' fldNameMol. Firm, shop and site come from the place's site or the person's site. When r is
    ''' True, each branch is also filtered to fldKodProg = kR, which RefrRowLsv uses to refetch one
    ''' row. The result is ordered by fldDateSetup.
    ''' </summary>
    Private Function SetSelect(ByVal r As Boolean, ByVal kR As String) As String
        Dim strP As String = ""
        ' A user who is not in the admin group and has PEnableShow False sees only records whose
        ' fldUser equals UsName.
        If Not (NameGr = Str_Name_Adm) Then
            If PEnableShow = False Then
                strP = " AND tblProgramms.fldUser='" & SqlQuote(UsName) & "' "
            End If
        End If
        ' UNION ALL needs the same column count and order in every branch. The '' literals stand
        ' in for the name column a branch has no join for: fldNamePeople in place branches,
        ' fldNamePlace in person branches.
        Dim s As String = "SELECT " & sF & ", " & ret_NameSelectPlaceStr(" AS fldNamePlace") & ", " & _
            "'' AS fldNamePeople, " & ret_NameSelectStrMol(" AS fldNameMol ") & sF1 & _
            " FROM " & sFrom & ", tblSprPlace, tblSprMolPeople, tblSprPeopleS " & _
            " WHERE " & sAnd & strP & _
            " AND tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace " & _
            "AND tblSprMolPeople.fldKodPeople=tblSprPeopleS.fldKodPeople AND tblProgramms.fldKodMol=tblSprMolPeople.fldKodMol " & _
            "AND tblLicense.fldKodLicense='" & SqlQuote(strKodLicenseF) & "' " & _
            " AND tblSite.fldKodSite=tblSprPlace.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm " & _
            "" & IIf(r, "AND tblProgramms.fldKodProg='" & SqlQuote(kR) & "' ", "") & _
            "UNION ALL SELECT " & sF & ", " & ret_NameSelectPlaceStr(" AS fldNamePlace") & ", " & _
            "'' AS fldNamePeople, '' AS fldNameMol " & sF1 & _
            " FROM " & sFrom & ", tblSprPlace " & _
            " WHERE " & sAnd & strP & _
            " AND tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace " & _
            "AND tblProgramms.fldKodMol='xxx' " & _
            "AND tblLicense.fldKodLicense='" & SqlQuote(strKodLicenseF) & "' " & _
            " AND tblSite.fldKodSite=tblSprPlace.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm " & _
            "" & IIf(r, "AND tblProgramms.fldKodProg='" & SqlQuote(kR) & "' ", "") & _
            "UNION ALL SELECT " & sF & ", " & _
            "'' AS fldNamePlace, " & ret_NameSelectStr(" AS fldNamePeople") & _
            ", " & ret_NameSelectStrMol(" AS fldNameMol ") & sF1 & _
            " FROM " & sFrom & ", tblSprPeople, tblSprMolPeople, tblSprPeopleS " & _
            " WHERE " & sAnd & strP & _
            " AND tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople " & _
            "AND tblSprMolPeople.fldKodPeople=tblSprPeopleS.fldKodPeople AND tblProgramms.fldKodMol=tblSprMolPeople.fldKodMol " & _
            "AND tblLicense.fldKodLicense='" & SqlQuote(strKodLicenseF) & "' " & _
            " AND tblSite.fldKodSite=tblSprPeople.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm " & _
            "" & IIf(r, "AND tblProgramms.fldKodProg='" & SqlQuote(kR) & "' ", "") & _
            "UNION ALL SELECT " & sF & ", " & _
            "'' AS fldNamePlace, " & ret_NameSelectStr(" AS fldNamePeople") & ", '' AS fldNameMol " & sF1 & _
            " FROM " & sFrom & ", tblSprPeople " & _
            " WHERE " & sAnd & strP & _
            " AND tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople " & _
            "AND tblProgramms.fldKodMol='xxx' " & _
            "AND tblLicense.fldKodLicense='" & SqlQuote(strKodLicenseF) & "' " & _
            " AND tblSite.fldKodSite=tblSprPeople.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprShop.fldKodFirm=tblSprFirm.fldKodFirm " & _
            "" & IIf(r, "AND tblProgramms.fldKodProg='" & SqlQuote(kR) & "' ", "") & sOr
        Return s
    End Function
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer is built for the clicked column index on every click, and Mset_header
        ' gets that same index.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы действительно хотите удалить запись.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' Walks from the installation to its program (fldKodProgramm) and then to that
                ' program's license (fldKodLicense). An empty result at either step skips the
                ' license adjustment.
                Dim strKL As String = tblCommand1("SELECT fldKodProgramm FROM tblProgramms WHERE fldKodProg='" & SqlQuote(lsv1.SelectedItems(0).Tag) & "' ")
                If Not strKL = "" Then
                    strKL = tblCommand1("SELECT fldKodLicense FROM tblSprProgramms WHERE fldKodProgramm='" & SqlQuote(strKL) & "' ")
                    ' "xxx" marks a program with no license, so no counter is touched.
                    If Not (strKL = "xxx") And Not (strKL = "") Then
                        Dim i As Integer = tblCommand1("SELECT fldRest FROM tblLicense WHERE fldKodLicense='" & SqlQuote(strKL) & "' ")
                        ' Deleting an installation returns one unit to fldRest when it is positive
                        ' (4 becomes 5). A negative value is reset to 0, and 0 is left unchanged.
                        If i > 0 Then
                            tblCommand("UPDATE tblLicense SET fldRest=" & (i + 1).ToString & " WHERE fldKodLicense='" & SqlQuote(strKL) & "' ")
                        ElseIf i < 0 Then
                            tblCommand("UPDATE tblLicense SET fldRest=0 WHERE fldKodLicense='" & SqlQuote(strKL) & "' ")
                        End If
                    End If
                End If

                ' Called while the row still exists, before the DELETE below.
                setMagazineDele("tblProgramms", Nothing, CStr(lsv1.SelectedItems(0).Tag))

                tblCommand("DELETE FROM tblProgramms WHERE fldKodProg='" & SqlQuote(lsv1.SelectedItems(0).Tag) & "' ")
                ' After removal, the item that moved into the same index is selected. If the last
                ' item was removed, the new last item is selected instead; removing index 4 of 5
                ' items selects index 3.
                Dim k As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If k <= lsv1.Items.Count - 1 Then
                    lsv1.Items(k).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
            ' Focus returns to the list whether the user confirmed or cancelled.
            lsv1.Select()
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' strKodPeople and enable_SelectPeople are reset before frmShowPeople opens. The
            ' record is updated only if the dialog sets the flag to True.
            strKodPeople = "xxx"
            enable_SelectPeople = False
            Me.Cursor = Cursors.WaitCursor
            EnSeekPeople = False
            Dim frm As New frmShowPeople
            frm.ShowDialog(Me)
            Me.Cursor = Cursors.Default
            If enable_SelectPeople = True Then
                ' The flag is cleared at once so a later dialog starts from False.
                enable_SelectPeople = False
                ' Moving the installation to a person sets its place to "xxx" and its setup date
                ' to today.
                UpdateProgramms(lsv1.SelectedItems(0).Tag, "xxx", strKodPeople, Today)
                RefrRowLsv()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Requires a selected item. The query is rerun for that item's key only, and only the date and
    ''' the columns 3 to 7 are overwritten. Inventory number, key, responsible person and note keep
    ''' their current text.
    ''' </summary>
    Private Sub RefrRowLsv()
        ' Cleared first so Rows(0) after the Fill is the freshly queried row.
        ds.Tables("tblProg").Rows.Clear()
        Dim strSr As String = SetSelect(True, lsv1.SelectedItems(0).Tag)
        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = strSr
            da.Fill(ds, "tblProg")
        End If
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = strSr
            daSQL.Fill(ds, "tblProg")
        End If
        Dim r As DataRow
        Dim strsub(9) As String
        If ds.Tables("tblProg").Rows.Count > 0 Then
            r = ds.Tables("tblProg").Rows(0)
            strsub(0) = r("fldDateSetup")
            strsub(3) = r("fldNameFirm")
            strsub(4) = r("fldNameShop")
            strsub(5) = r("fldNameSite")
            strsub(6) = r("fldNamePlace")
            strsub(7) = r("fldNamePeople")
            lsv1.SelectedItems(0).SubItems(0).Text = strsub(0)
            lsv1.SelectedItems(0).SubItems(3).Text = strsub(3)
            lsv1.SelectedItems(0).SubItems(4).Text = strsub(4)
            lsv1.SelectedItems(0).SubItems(5).Text = strsub(5)
            lsv1.SelectedItems(0).SubItems(6).Text = strsub(6)
            lsv1.SelectedItems(0).SubItems(7).Text = strsub(7)
        End If
    End Sub
    ''' <summary>
    ''' Loads the single record for kProg into the "tblProgramms" buffer, then sets place, person
    ''' and setup date on it. update_table is called with different argument lists for the two
    ''' providers. Nothing is written if the key matches no row.
    ''' </summary>
    Private Sub UpdateProgramms(ByVal kProg As String, ByVal kPlace As String, ByVal kPeople As String, ByVal dSetup As Date)
        ds.Tables("tblProgramms").Rows.Clear()
        If TypeOfVersion = "0" Then
            daProg.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" & SqlQuote(kProg) & "' "
            daProg.Fill(ds, "tblProgramms")
        End If
        If TypeOfVersion = "1" Then
            daSQLProg.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" & SqlQuote(kProg) & "' "
            daSQLProg.Fill(ds, "tblProgramms")
        End If
        If ds.Tables("tblProgramms").Rows.Count > 0 Then
            Dim r As DataRow = ds.Tables("tblProgramms").Rows(0)
            r("fldKodPlace") = kPlace
            r("fldKodPeople") = kPeople
            ' The round trip through ToShortDateString and CDate drops the time part, using the
            ' current culture in both directions.
            r("fldDateSetup") = CDate(dSetup.ToShortDateString)

            If TypeOfVersion = "0" Then update_table(ds, daProg, "tblProgramms", "fldKodProg", r, True, 1)
            If TypeOfVersion = "1" Then update_table(ds, daSQLProg, "tblProgramms", "fldKodProg", r, 1)
        End If
    End Sub


    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' Mirrors MenuItem3_Click for places. The flags are reset before frmShowPlace, and on
            ' selection the person is set to "xxx".
            strKodPlace = "xxx"
            enable_SelectPlace = False
            Me.Cursor = Cursors.WaitCursor
            EnSeekPlace = False
            Dim frm As New frmShowPlace
            frm.ShowDialog(Me)
            Me.Cursor = Cursors.Default
            If enable_SelectPlace = True Then
                enable_SelectPlace = False
                UpdateProgramms(lsv1.SelectedItems(0).Tag, strKodPlace, "xxx", Today)
                RefrRowLsv()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the selected record and opens frmSprPeopleNew in person mode when fldKodPeople is not
    ''' "xxx", then in place mode when fldKodPlace is not "xxx". The dialog is shown twice when both
    ''' codes are set.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            ds.Tables("tblProgramms").Rows.Clear()
            If TypeOfVersion = "0" Then
                daProg.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" & SqlQuote(lsv1.SelectedItems(0).Tag) & "' "
                daProg.Fill(ds, "tblProgramms")
            End If
            If TypeOfVersion = "1" Then
                daSQLProg.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" & SqlQuote(lsv1.SelectedItems(0).Tag) & "' "
                daSQLProg.Fill(ds, "tblProgramms")
            End If

            If ds.Tables("tblProgramms").Rows.Count > 0 Then
                With ds.Tables("tblProgramms").Rows(0)
                    If .Item("fldKodPeople") <> "xxx" Then
                        strKodPeople = .Item("fldKodPeople")
                        ' The Public* flags and strKodDevice are all set before each dialog, so no
                        ' mode left over from a previous call remains active.
                        PublicEnablePeople = True : PublicEnablePlace = False
                        PublicEnableDepot = False : PublicEnableTree = False
                        PublicEnableDevice = False : strKodDevice = "xxx"
                        Me.Cursor = Cursors.WaitCursor
                        Dim frm As New frmSprPeopleNew
                        frm.ShowDialog(Me)
                        Me.Cursor = Cursors.Default
                    End If
                    If .Item("fldKodPlace") <> "xxx" Then
                        strKodPlace = .Item("fldKodPlace")
                        PublicEnablePeople = False : PublicEnablePlace = True
                        PublicEnableDepot = False : PublicEnableTree = False
                        PublicEnableDevice = False : strKodDevice = "xxx"
                        Me.Cursor = Cursors.WaitCursor
                        Dim frm As New frmSprPeopleNew
                        frm.ShowDialog(Me)
                        Me.Cursor = Cursors.Default
                    End If
                End With
            End If
        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        ' Reloads the full unfiltered result into "tblProg", replacing any single row RefrRowLsv
        ' left there, before passing it to Export_At_Excel.
        ds.Tables("tblProg").Rows.Clear()
        Dim NameTab1 As String = "tblProg"
        Dim WorkBook As String
        Dim SheetName As String
        ' The template name and sheet name go to Export_At_Excel together with the table name
        ' "tblProg".
        WorkBook = "SeekPrograms.xlt" : SheetName = "Data"
        Dim strSr As String = SetSelect(False, "xxx")
        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = strSr
            da.Fill(ds, "tblProg")
        End If
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = strSr
            daSQL.Fill(ds, "tblProg")
        End If

        Export_At_Excel(WorkBook, SheetName, ds, NameTab1, 10, 7, True, False)
        Me.Cursor = Cursors.Default
    End Sub

End Class
