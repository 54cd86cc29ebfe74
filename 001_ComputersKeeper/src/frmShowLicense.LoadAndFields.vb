' Prepares a license register form and keeps its entry fields consistent. init_comp chooses OleDb
' adapters when TypeOfVersion is "0" and SqlClient adapters when it is "1", fills reference tables
' and combo boxes, builds a filter from the user's group, user name and firm exclusions, and then
' loads licenses within a date range into lsv1. The shared DataSet ds, the filter s_whereF and the
' arrays that pair each combo index with a record code carry state between methods. The button
' handlers refresh reference lists. The Leave handlers validate numbers and keep sum, course and
' unit sum in step.
#Region "Imports"
Imports timer = System.Threading.Timer
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Threading
#End Region ' Imports

Partial Class frmShowLicense
    Inherits Computers_Keeper.parent

#Region " Windows Form Designer generated code "

    Private Sub init_comp()
        ' ReDim Preserve leaves ArrGlF1 with exactly four entries (indexes 0..3), padding with
        ' defaults if GlobAccess returned fewer. Index 3 shows Save, 2 shows Add, 1 shows Delete,
        ' and index 0 later decides whether any license rows are listed.
        ArrGlF1 = GlobAccess("tblLicense")
        ReDim Preserve ArrGlF1(3)
        btnSave.Visible = ArrGlF1(3)
        btnAdd.Visible = ArrGlF1(2)
        btnDel.Visible = ArrGlF1(1)

        Dim dr As DataRow
        Dim item_i As ListViewItem
        Dim s_wh As String = ""
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' Both date parameters start at Today so they exist by name; later the command text is
            ' replaced and the same parameters are reassigned from d_x1F and d_x2F. OleDb binds
            ' "?" by position, so the order of the two Add calls must match the order of the
            ' placeholders.
            daLic = New OleDbDataAdapter("SELECT tblLicense.* FROM tblLicense WHERE tblLicense.fldDateLicense >= ? AND tblLicense.fldDateLicense <= ? ", c)
            daLic.SelectCommand.Parameters.AddWithValue("fldDateLicense", Today)
            daLic.SelectCommand.Parameters.AddWithValue("fldDateLicense1", Today)
            daGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
            ' If(KodGr, "") passes an empty string when KodGr is Nothing, so the group-firm query
            ' still runs and simply returns no rows.
            daGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
            daGrFirm.Fill(ds, "tblGrFirm")

            ' TOP 1 loads at most one row into tblL, tblSprP and tblP, which mainly brings in the
            ' table schemas; each command builder derives insert, update and delete commands from
            ' its adapter's select.
            daL = New OleDbDataAdapter("SELECT TOP 1 * FROM tblLicense ", c)
            cbL = New OleDbCommandBuilder(daL) : daL.Fill(ds, "tblL")

            daP = New OleDbDataAdapter("SELECT TOP 1 * FROM tblSprProgramms ", c)
            cbP = New OleDbCommandBuilder(daP) : daP.Fill(ds, "tblSprP")

            daPr = New OleDbDataAdapter("SELECT TOP 1 * FROM tblProgramms ", c)
            cbPr = New OleDbCommandBuilder(daPr) : daPr.Fill(ds, "tblP")
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQLLic = New SqlDataAdapter("SELECT tblLicense.* FROM tblLicense WHERE tblLicense.fldDateLicense >= @fldDateLicense AND tblLicense.fldDateLicense <= @fldDateLicense1 ", cSQL)
            daSQLLic.SelectCommand.Parameters.AddWithValue("@fldDateLicense", Today)
            daSQLLic.SelectCommand.Parameters.AddWithValue("@fldDateLicense1", Today)
            daSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", cSQL)
            daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(KodGr, ""))
            daSQLGrFirm.Fill(ds, "tblGrFirm")

            daSQLL = New SqlDataAdapter("SELECT TOP 1 * FROM tblLicense ", cSQL)
            cbSQLL = New SqlCommandBuilder(daSQLL) : daSQLL.Fill(ds, "tblL")

            daSQLP = New SqlDataAdapter("SELECT TOP 1 * FROM tblSprProgramms ", cSQL)
            cbSQLP = New SqlCommandBuilder(daSQLP) : daSQLP.Fill(ds, "tblSprP")

            daSQLPr = New SqlDataAdapter("SELECT TOP 1 * FROM tblProgramms ", cSQL)
            cbSQLPr = New SqlCommandBuilder(daSQLPr) : daSQLPr.Fill(ds, "tblP")
        End If

        ' Users outside the administrator group are restricted. Unless PEnableShow is set, only
        ' licenses whose fldUser is the current user are listed, and every firm listed for the
        ' group in tblGrFirm is excluded. Single quotes are doubled, so a user named O'Neil
        ' becomes 'O''Neil' inside the SQL literal.
        If NameGr <> Str_Name_Adm Then
            If Not PEnableShow Then
                s_wh = " AND tblLicense.fldUser='" & Replace(UsName, "'", "''") & "' "
            End If
            For Each dr In ds.Tables("tblGrFirm").Rows
                s_wh = s_wh + " AND tblSprFirm.fldKodFirm<>'" + Replace(dr("fldKodFirm").ToString(), "'", "''") + "' "
            Next
        End If
        ' s_whereF is appended to rather than reset, so any value it already holds stays in front.
        ' IIf adds " AND " only when SAdd1 is not empty.
        s_whereF = s_whereF + s_wh + IIf(SAdd1 <> "", " AND ", "") + SAdd1

        ' Each combo is filled row by row alongside its array, so cmbX.Items(i) and arrX(i)
        ' describe the same record. The payer list shows all firms, while cmbFirm1 is narrowed by
        ' SAdd1.
        fill_cmb("select * from tblSprFirm " & SAdd1 & " order by fldName ", "fldName", "fldKodFirm", cmbFirm1, arrFirm1, TypeOfVersion)
        fill_cmb("select * from tblSprPlacing order by fldName ", "fldName", "fldKodPlacing", cmbPlacing, arrPlacing, TypeOfVersion)
        fill_cmb("select * from tblSprState order by fldName ", "fldName", "fldKodState", cmbState, arrState, TypeOfVersion)
        fill_cmb("select * from tblSprCorp order by fldName ", "fldName", "fldKodCorp", cmbCorp, arrCorp, TypeOfVersion)
        fill_cmb("select * from tblSprSupplier order by fldName ", "fldName", "fldKodSupplier", cmbSupp, arrSupp, TypeOfVersion)
        fill_cmb("select * from tblSprDop order by fldNameDop ", "fldNameDop", "fldKodAdd", cmbAdd, arrAdd, TypeOfVersion)
        fill_cmb("select * from tblSprFirm order by fldName ", "fldName", "fldKodFirm", cmbPayer, arrPayer, TypeOfVersion)
        fill_cmb("select * from tblSprLiquidate order by fldName ", "fldName", "fldKodLiquidate", cmbLiquidate, arrLiquidate, TypeOfVersion)
        fill_cmb("select * from tblTypeProgram order by fldName ", "fldName", "fldKodTypeProgram", cmbType, arrType, TypeOfVersion)

        ' The image list holds a single image, which every list item uses as index 0. The twelve
        ' columns match the twelve slots of arrItem filled further down.
        iml1 = New ImageList : iml1.Images.Add(pct1.Image) : lsv1.SmallImageList = iml1 : lsv1.View = View.Details
        lsv1.Columns.Add(s5, 180, HorizontalAlignment.Left)
        lsv1.Columns.Add(s6, 170, HorizontalAlignment.Left)
        lsv1.Columns.Add(s7, 50, HorizontalAlignment.Center)
        lsv1.Columns.Add(s8, 80, HorizontalAlignment.Center)
        lsv1.Columns.Add(s9, 80, HorizontalAlignment.Center)
        lsv1.Columns.Add(s10, 70, HorizontalAlignment.Center)
        lsv1.Columns.Add(s11, 70, HorizontalAlignment.Center)
        lsv1.Columns.Add(s12, 50, HorizontalAlignment.Center)
        lsv1.Columns.Add(s13, 80, HorizontalAlignment.Center)
        lsv1.Columns.Add(s14, 120, HorizontalAlignment.Left)
        lsv1.Columns.Add(s15, 100, HorizontalAlignment.Left)
        lsv1.Columns.Add(s16, 100, HorizontalAlignment.Left)

        If TypeOfVersion = "0" Then
            ' The comma joins behave as inner joins, so a license whose firm, supplier or
            ' additional-record code has no match in its reference table is left out of the list.
            ' The accumulated s_whereF text is added after the date bounds.
            daLic.SelectCommand.CommandText = "SELECT tblLicense.*, tblSprFirm.fldName AS fldNameFirm1, tblSprSupplier.fldName AS fldNameSupplier, tblSprDop.fldNameDop AS fldNameDop FROM tblLicense, tblSprFirm, tblSprSupplier, tblSprDop WHERE tblLicense.fldKodFirm1=tblSprFirm.fldKodFirm AND tblLicense.fldKodSupplier=tblSprSupplier.fldKodSupplier AND tblLicense.fldKodAdd=tblSprDop.fldKodAdd AND tblLicense.fldDateLicense >= ? AND tblLicense.fldDateLicense <= ? " & s_whereF
            daLic.SelectCommand.Parameters("fldDateLicense").Value = CDate(d_x1F)
            daLic.SelectCommand.Parameters("fldDateLicense1").Value = CDate(d_x2F)
            daLic.Fill(ds, "tblLicense")
        End If
        If TypeOfVersion = "1" Then
            daSQLLic.SelectCommand.CommandText = "SELECT tblLicense.*, tblSprFirm.fldName as fldNameFirm1, tblSprSupplier.fldName AS fldNameSupplier, tblSprDop.fldNameDop AS fldNameDop FROM tblLicense, tblSprFirm, tblSprSupplier, tblSprDop WHERE tblLicense.fldKodFirm1=tblSprFirm.fldKodFirm AND tblLicense.fldKodSupplier=tblSprSupplier.fldKodSupplier AND tblLicense.fldKodAdd=tblSprDop.fldKodAdd AND tblLicense.fldDateLicense >= @fldDateLicense AND tblLicense.fldDateLicense <= @fldDateLicense1 " & s_whereF
            daSQLLic.SelectCommand.Parameters("@fldDateLicense").Value = CDate(d_x1F)
            daSQLLic.SelectCommand.Parameters("@fldDateLicense1").Value = CDate(d_x2F)
            daSQLLic.Fill(ds, "tblLicense")
        End If

        ' The "xxx" tag marks "no responsible person chosen"; Button4 restores the same marker,
        ' and Button3 passes the tag on as the current code.
        txtMol.Text = EmptyString : txtMol.Tag = "xxx"
        txtDateLicense.Value = Today.ToShortDateString
        txtDatePlacing.Value = Today.ToShortDateString
        ' Renewal and key dates default to one year after the license date, for example today's
        ' date in the following year.
        txtDateR.Value = txtDateLicense.Value.AddYears(1)
        txtDateKey.Value = txtDateLicense.Value.AddYears(1)
        txtNameL.Text = EmptyString : txtKeyL.Text = EmptyString : txtNameP.Text = EmptyString : txtNLicense.Text = EmptyString
        txtInvNom.Text = EmptyString : txtBuyVer.Text = EmptyString : txtCurVer.Text = EmptyString : txtBillNom.Text = EmptyString
        txtWayBillNom.Text = EmptyString : txtPayNom.Text = EmptyString : txtOName.Text = EmptyString : txtONDog.Text = EmptyString
        txtOBillNom.Text = EmptyString : txtNote.Text = EmptyString : txtODateDog.Value = Today.ToShortDateString : txtOBillDate.Value = Today.ToShortDateString

        ' New entries default to one copy and one user with all money fields at zero.
        txtQ.Text = 1 : txtQUsers.Text = 1 : txtSum.Text = 0 : txtSum1.Text = 0 : txtCourseU.Text = 0 : txtSumU.Text = 0

        ' RefrTxt runs whenever any of these text boxes loses focus.
        AddHandler txtNameL.Leave, AddressOf RefrTxt : AddHandler txtKeyL.Leave, AddressOf RefrTxt : AddHandler txtNameP.Leave, AddressOf RefrTxt : AddHandler txtNLicense.Leave, AddressOf RefrTxt
        AddHandler txtInvNom.Leave, AddressOf RefrTxt : AddHandler txtBuyVer.Leave, AddressOf RefrTxt : AddHandler txtCurVer.Leave, AddressOf RefrTxt : AddHandler txtBillNom.Leave, AddressOf RefrTxt
        AddHandler txtWayBillNom.Leave, AddressOf RefrTxt : AddHandler txtPayNom.Leave, AddressOf RefrTxt : AddHandler txtOName.Leave, AddressOf RefrTxt : AddHandler txtONDog.Leave, AddressOf RefrTxt
        AddHandler txtOBillNom.Leave, AddressOf RefrTxt : AddHandler txtNote.Leave, AddressOf RefrTxt

        ' arrItem(11) declares twelve strings, one per column, in the same order as the columns
        ' added above.
        Dim arrItem(11) As String
        If ds.Tables("tblLicense").Rows.Count > 0 Then
            ' Rows are listed only when access flag 0 is set. The row-count check ensures that
            ' Items(0) exists before it is selected.
            If ArrGlF1(0) Then
                For Each dr In ds.Tables("tblLicense").Rows
                    arrItem(0) = dr("fldNameL") : arrItem(1) = dr("fldNameP") : arrItem(2) = dr("fldBuyVer") : arrItem(3) = dr("fldInvNom") : arrItem(4) = dr("fldDateLicense") : arrItem(5) = dr("fldQ")
                    arrItem(6) = dr("fldQUsers") : arrItem(7) = dr("fldRest") : arrItem(8) = dr("fldSum") : arrItem(9) = dr("fldNameSupplier") : arrItem(10) = dr("fldNameFirm1") : arrItem(11) = dr("fldNameDop")

                    item_i = New ListViewItem(arrItem, 0)
                    ' The license key rides in Tag, so the selected item can be matched back to
                    ' its database row.
                    item_i.Tag = dr("fldKodLicense")
                    lsv1.Items.Add(item_i)
                Next
                ' Selecting the first item raises SelectedIndexChanged, so Lsv1SelIndexChange runs
                ' once during loading.
                lsv1.Items(0).Selected = True : lsv1.Select()
            End If
        End If
    End Sub
#End Region

    Private Sub frmShowLicense_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only the connection that matches TypeOfVersion is touched, and only if it is open.
        If TypeOfVersion = "0" Then If c.State = ConnectionState.Open Then c.Close()
        If TypeOfVersion = "1" Then If cSQL.State = ConnectionState.Open Then cSQL.Close()
    End Sub

    ''' <summary>
    ''' Each call builds its own connection and DataSet; the local ds hides the form's ds, so the
    ''' form's tables are not affected. arr is written by index without resizing, so it must already
    ''' hold at least as many elements as the query returns rows. An empty result leaves the combo
    ''' cleared and disabled. Otherwise the first entry is selected.
    ''' </summary>
    Private Sub fill_cmb(ByVal sel As String, ByVal fld As String, ByVal kod As String, ByRef cmb As ComboBox, ByRef arr() As String, ByVal tv As String)
        Dim i As Integer
        cmb.Items.Clear()
        cmb.Enabled = True

        If tv = "0" Then
            Dim cd As OleDbConnection = New OleDbConnection(S_Con)
            Dim cda As OleDbDataAdapter = New OleDbDataAdapter(sel, cd)
            Dim ds As DataSet = New DataSet
            Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(cda)
            cda.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Names are trimmed for display, but the codes are stored as read.
                    arr(i) = ds.Tables(0).Rows(i)(kod)
                    cmb.Items.Add(Trim(ds.Tables(0).Rows(i)(fld)))
                Next
                cmb.SelectedIndex = 0
            Else : cmb.Enabled = False
            End If
        End If

        If tv = "1" Then
            Dim cd As SqlConnection = New SqlConnection(S_Con1)
            Dim cda As SqlDataAdapter = New SqlDataAdapter(sel, cd)
            Dim ds As DataSet = New DataSet
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(cda)
            cda.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    cmb.Items.Add(Trim(ds.Tables(0).Rows(i)(fld)))
                    arr(i) = ds.Tables(0).Rows(i)(kod)
                Next
                cmb.SelectedIndex = 0
            Else : cmb.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of these buttons opens the reference editor for one table through ShowSprX, passing
    ''' that table's code and name fields together with the combo and array that represent it on
    ''' this form.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowSprX("tblSprPlacing", "fldKodPlacing", "fldName", Me, cmbPlacing, arrPlacing)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowSprX("tblTypeProgram", "fldKodTypeProgram", "fldName", Me, cmbType, arrType)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowSprX("tblSprState", "fldKodState", "fldName", Me, cmbState, arrState)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ShowSprX("tblSprCorp", "fldKodCorp", "fldName", Me, cmbCorp, arrCorp)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowSprX("tblSprSupplier", "fldKodSupplier", "fldName", Me, cmbSupp, arrSupp)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowSprX("tblSprDop", "fldKodAdd", "fldNameDop", Me, cmbAdd, arrAdd)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ShowSprX("tblSprLiquidate", "fldKodLiquidate", "fldName", Me, cmbLiquidate, arrLiquidate)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The payer list is refilled directly from tblSprFirm with no SAdd1 restriction.
        fill_cmb("select * from tblSprFirm order by fldName ", "fldName", "fldKodFirm", cmbPayer, arrPayer, TypeOfVersion)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' The firm list is refilled with the same SAdd1 restriction used during loading, so both
        ' fills offer the same firms.
        fill_cmb("select * from tblSprFirm " & SAdd1 & " order by fldName ", "fldName", "fldKodFirm", cmbFirm1, arrFirm1, TypeOfVersion)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The current code is passed in through StrKodMol. enable_SelectMol is cleared and
        ' EnableShowMol raised only for the lifetime of the modal dialog.
        StrKodMol = txtMol.Tag
        enable_SelectMol = False
        EnableShowMol = True
        Dim f As New frmSprMol
        f.ShowDialog(Me)
        EnableShowMol = False
        Dim st_x As String = ""

        ' If enable_SelectMol became True while the dialog was open, the person's name is looked
        ' up through tblSprMolPeople for the code now in StrKodMol. Text and Tag change only when
        ' a non-empty name comes back, so a failed lookup keeps the previous choice.
        If enable_SelectMol = True Then
            st_x = ret_NameSelect(" FROM tblSprPeople, tblSprMolPeople WHERE tblSprMolPeople.fldKodMol='" & Replace(StrKodMol, "'", "''") & "' AND tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople ")
            If st_x <> "" Then txtMol.Text = st_x : txtMol.Tag = StrKodMol
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        txtMol.Text = EmptyString : txtMol.Tag = "xxx"
    End Sub

    Private Sub txtQ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQ.Leave
        test_int(txtQ)
    End Sub

    Private Sub txtQUsers_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQUsers.Leave
        test_int(txtQUsers)
    End Sub

    Private Sub txtSumU_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSumU.Leave
        ' Only when both the unit sum and the sum pass test_int is the course recalculated as sum
        ' divided by unit sum, rounded to two places; for example, 1000 over 30 gives 33.33. A
        ' zero unit sum sets the course to 0 instead of dividing.
        If test_int(txtSumU) Then
            If test_int(txtSum) Then
                If txtSumU.Text <> 0 Then
                    txtCourseU.Text = Math.Round(CDbl(txtSum.Text) / CDbl(txtSumU.Text), 2)
                Else
                    txtCourseU.Text = 0
                End If
            End If
        End If
    End Sub

    Private Sub txtSum1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSum1.Leave
        test_int(txtSum1)
    End Sub

    Private Sub txtSum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSum.Leave
        ' After a valid sum, the unit sum is recomputed from the current course.
        If test_int(txtSum) Then trans_sumU()
    End Sub

    Private Sub txtCourseU_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCourseU.Leave
        If test_int(txtCourseU) Then trans_sumU()
    End Sub

    ''' <summary>
    ''' The unit sum is the sum divided by the course, rounded to two places; for example, 1000 over
    ''' 33.33 gives 30.003, which rounds to 30. A zero course yields 0 rather than a division by
    ''' zero. txtSum is not re-validated here.
    ''' </summary>
    Private Sub trans_sumU()
        If test_int(txtCourseU) Then
            If txtCourseU.Text <> 0 Then
                txtSumU.Text = Math.Round(CDbl(txtSum.Text) / CDbl(txtCourseU.Text), 2)
            Else
                txtSumU.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' All selection handling is delegated to Lsv1SelIndexChange, which also runs when loading
    ''' selects the first item.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        Lsv1SelIndexChange()
    End Sub
End Class
