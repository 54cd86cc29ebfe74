' Handles the setup form's option controls and one data repair routine. The option handlers copy a
' control's value into a P-prefixed field and persist it with SaveSetting under MyName and
' MySection with a numbered key, or pass a key, a field and the checked state to set_EventValue.
' Some handlers also enable or disable dependent controls. Number boxes run test_int before CInt
' or CDbl converts their text. test_fieldStrNew1 fills blank or null values of one column with a
' default, saves row by row, and may then call RemoveSprProgCorp, which links each program
' reference row to a maker in tblSprCorp and inserts the maker when no name matches.
Imports System.Security.Cryptography
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.Win32
Imports System.Net.NetworkInformation

Partial Public Class frmSetup
    Inherits parent

    ''' <summary>
    ''' The handlers down to the payment-date box share one shape: each hands its own setting key,
    ''' its EDevice field and the box's new state to set_EventValue; the key numbers do not follow
    ''' box order, e.g. checkNote uses name77 while checkBillNom uses name73.
    ''' </summary>
    Private Sub checkNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkNote.CheckedChanged
        set_EventValue(name77, EDeviceNote, checkNote.Checked)
    End Sub

    Private Sub checkBillNom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBillNom.CheckedChanged
        set_EventValue(name73, EDeviceBillNom, checkBillNom.Checked)
    End Sub

    Private Sub checkBillDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBillDate.CheckedChanged
        set_EventValue(name74, EDeviceBillDate, checkBillDate.Checked)
    End Sub

    Private Sub CheckPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPrice.CheckedChanged
        set_EventValue(name82, EDevicePrice, CheckPrice.Checked)
    End Sub

    Private Sub checkDatePost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkDatePost.CheckedChanged
        set_EventValue(name75, EDeviceDatePost, checkDatePost.Checked)
    End Sub

    Private Sub checkDatePlacing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkDatePlacing.CheckedChanged
        set_EventValue(name76, EDeviceDatePlacing, checkDatePlacing.Checked)
    End Sub

    Private Sub CheckWayBillNom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckWayBillNom.CheckedChanged
        set_EventValue(name78, EDeviceWayBillNom, CheckWayBillNom.Checked)
    End Sub

    Private Sub CheckWayBillDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckWayBillDate.CheckedChanged
        set_EventValue(name79, EDeviceWayBillDate, CheckWayBillDate.Checked)
    End Sub

    Private Sub CheckPayNom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPayNom.CheckedChanged
        set_EventValue(name80, EDevicePayNom, CheckPayNom.Checked)
    End Sub

    Private Sub CheckPayDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPayDate.CheckedChanged
        set_EventValue(name81, EDevicePayDate, CheckPayDate.Checked)
    End Sub


    ''' <summary>
    ''' Besides recording the state, this enables the two labels and two text boxes only while the
    ''' option is checked; disabling them leaves their text as it was.
    ''' </summary>
    Private Sub cGarTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cGarTo.CheckedChanged
        set_EventValue(name83, PCGarTo, cGarTo.Checked)
        Label14.Enabled = cGarTo.Checked
        Label15.Enabled = cGarTo.Checked
        txtGarTo1.Enabled = cGarTo.Checked
        txtGarTo2.Enabled = cGarTo.Checked
    End Sub

    Private Sub txtGarTo1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGarTo1.Leave
        ' test_int runs before CInt so the box is checked first; the trimmed text, not the
        ' integer, is persisted, so an entry of "07" is stored as "07" while PGarTo1 holds 7.
        test_int(txtGarTo1)
        PGarTo1 = CInt(txtGarTo1.Text.Trim)
        SaveSetting(MyName, MySection, name84, txtGarTo1.Text.Trim)
    End Sub

    Private Sub txtGarTo2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGarTo2.Leave
        ' Same steps as the first bound, for the second bound held in PGarTo2 under its own key.
        test_int(txtGarTo2)
        PGarTo2 = CInt(txtGarTo2.Text.Trim)
        SaveSetting(MyName, MySection, name85, txtGarTo2.Text.Trim)
    End Sub

    'вычисление индекса (arr) по (kod)
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        ' Nothing happens while the combo box is empty; otherwise positions in m_s are taken to
        ' match positions in the combo box.
        If cmb.Items.Count > 0 Then
            Dim ind As Integer = 0
            ' The index is raised before each test, so position 0 is never compared and matching
            ' starts at 1; the scan ends at the last element or just after an element that is
            ' Nothing has been compared. Example: m_s = {"-", "A", "B"}, kod "B": "A" at 1 fails,
            ' "B" at 2 matches, SelectedIndex becomes 2.
            While ((Not m_s(ind) Is Nothing) And (ind < m_s.Length - 1))

                ind = ind + 1
                If m_s(ind) = kod Then
                    cmb.SelectedIndex = ind
                    Exit Sub
                End If
            End While
            ' No match leaves position 0 selected, so that entry is the fallback.
            cmb.SelectedIndex = 0
        End If
    End Sub
    Private Sub cmbDepot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDepot.SelectedIndexChanged
        'если назначение при удаление изменилось
        PDepotDeviceDelete = arrDepot(cmbDepot.SelectedIndex)
        ' What is persisted is the arrDepot entry at the selected position, not the combo text, so
        ' arrDepot must stay in the same order as the combo items.
        SaveSetting(MyName, MySection, name86, PDepotDeviceDelete)
    End Sub
    Private Sub cMerge1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMerge1.CheckedChanged
        ' Boolean.ToString stores "True" or "False"; unchecking cMerge1 disables cMerge2 but
        ' leaves its checked state and stored value as they were.
        SaveSetting(MyName, MySection, name87, cMerge1.Checked.ToString())

        If cMerge1.Checked Then
            cMerge2.Enabled = True
        Else
            cMerge2.Enabled = False
        End If
    End Sub

    Private Sub cMerge2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMerge2.CheckedChanged
        SaveSetting(MyName, MySection, name88, cMerge2.Checked.ToString())
    End Sub


    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        PImportHide = CheckBox25.Checked
        SaveSetting(MyName, MySection, name111, CheckBox25.Checked.ToString())
    End Sub
    ''' <summary>
    ''' CheckBox25 keeps its state and stored value while disabled here, so PImportHide can stay
    ''' True while PImportStart is False.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        PImportStart = CheckBox32.Checked
        SaveSetting(MyName, MySection, name110, CheckBox32.Checked.ToString())
        If CheckBox32.Checked Then
            CheckBox25.Enabled = True
        Else
            CheckBox25.Enabled = False
        End If
    End Sub


    Private Sub txt_ONDS_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ONDS.Leave
        ' test_int runs before CDbl; the saved value is the converted number's text, not what was
        ' typed, so "007" is stored as "7", and both conversions follow the current culture.
        test_int(txt_ONDS)
        P_ONDS = CDbl(txt_ONDS.Text)
        SaveSetting(MyName, MySection, name115, P_ONDS.ToString())
    End Sub
    Private Sub txt_OA_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_OA.Leave
        ' Same check, conversion and save as the box above, for P_OA under its own key.
        test_int(txt_OA)
        P_OA = CDbl(txt_OA.Text)
        SaveSetting(MyName, MySection, name114, P_OA.ToString())
    End Sub
    Private Sub txt_ONP_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ONP.Leave
        ' Same check, conversion and save again, for P_ONP.
        test_int(txt_ONP)
        P_ONP = CDbl(txt_ONP.Text)
        SaveSetting(MyName, MySection, name113, P_ONP.ToString())
    End Sub

    Private Sub txt_OCountry_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_OCountry.Leave
        ' No check runs here: the text is stored as typed, without trimming.
        P_OCountry = txt_OCountry.Text
        SaveSetting(MyName, MySection, name116, P_OCountry)
    End Sub

    Private Sub c_PWin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_PWin.CheckedChanged
        ' Stored as "True" or "False" from Boolean.ToString.
        P_Win = c_PWin.Checked
        SaveSetting(MyName, MySection, name117, P_Win.ToString())
    End Sub

    Private Sub cList0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList0.CheckedChanged
        ' The cList handlers follow one numbering rule: cListN pairs with key name(120+N) and
        ' field PcListN, e.g. cList25 uses name145 and PcList25.
        set_EventValue(name120, PcList0, cList0.Checked)
    End Sub
    Private Sub cList1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList1.CheckedChanged
        set_EventValue(name121, PcList1, cList1.Checked)
    End Sub
    Private Sub cList2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList2.CheckedChanged
        set_EventValue(name122, PcList2, cList2.Checked)
    End Sub
    Private Sub cList3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList3.CheckedChanged
        set_EventValue(name123, PcList3, cList3.Checked)
    End Sub
    Private Sub cList4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList4.CheckedChanged
        set_EventValue(name124, PcList4, cList4.Checked)
    End Sub
    Private Sub cList5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList5.CheckedChanged
        set_EventValue(name125, PcList5, cList5.Checked)
    End Sub
    Private Sub cList6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList6.CheckedChanged
        set_EventValue(name126, PcList6, cList6.Checked)
    End Sub
    Private Sub cList7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList7.CheckedChanged
        set_EventValue(name127, PcList7, cList7.Checked)
    End Sub
    Private Sub cList8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList8.CheckedChanged
        set_EventValue(name128, PcList8, cList8.Checked)
    End Sub
    Private Sub cList9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList9.CheckedChanged
        set_EventValue(name129, PcList9, cList9.Checked)
    End Sub
    Private Sub cList10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList10.CheckedChanged
        set_EventValue(name130, PcList10, cList10.Checked)
    End Sub
    Private Sub cList11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList11.CheckedChanged
        set_EventValue(name131, PcList11, cList11.Checked)
    End Sub
    Private Sub cList12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList12.CheckedChanged
        set_EventValue(name132, PcList12, cList12.Checked)
    End Sub
    Private Sub cList13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList13.CheckedChanged
        set_EventValue(name133, PcList13, cList13.Checked)
    End Sub
    Private Sub cList14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList14.CheckedChanged
        set_EventValue(name134, PcList14, cList14.Checked)
    End Sub
    Private Sub cList15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList15.CheckedChanged
        set_EventValue(name135, PcList15, cList15.Checked)
    End Sub
    Private Sub cList16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList16.CheckedChanged
        set_EventValue(name136, PcList16, cList16.Checked)
    End Sub
    Private Sub cList17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList17.CheckedChanged
        set_EventValue(name137, PcList17, cList17.Checked)
    End Sub
    Private Sub cList18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList18.CheckedChanged
        set_EventValue(name138, PcList18, cList18.Checked)
    End Sub
    Private Sub cList19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList19.CheckedChanged
        set_EventValue(name139, PcList19, cList19.Checked)
    End Sub

    Private Sub cList20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList20.CheckedChanged
        ' The same offset holds past 19: 120 + 20 gives name140.
        set_EventValue(name140, PcList20, cList20.Checked)
    End Sub
    Private Sub cList21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList21.CheckedChanged
        set_EventValue(name141, PcList21, cList21.Checked)
    End Sub
    Private Sub cList22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList22.CheckedChanged
        set_EventValue(name142, PcList22, cList22.Checked)
    End Sub
    Private Sub cList23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList23.CheckedChanged
        set_EventValue(name143, PcList23, cList23.Checked)
    End Sub
    Private Sub cList24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList24.CheckedChanged
        set_EventValue(name144, PcList24, cList24.Checked)
    End Sub
    Private Sub cList25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList25.CheckedChanged
        set_EventValue(name145, PcList25, cList25.Checked)
    End Sub
    Private Sub cList26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList26.CheckedChanged
        set_EventValue(name146, PcList26, cList26.Checked)
    End Sub
    Private Sub cList27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList27.CheckedChanged
        set_EventValue(name147, PcList27, cList27.Checked)
    End Sub
    Private Sub cList28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList28.CheckedChanged
        set_EventValue(name148, PcList28, cList28.Checked)
    End Sub
    Private Sub cList29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList29.CheckedChanged
        set_EventValue(name149, PcList29, cList29.Checked)
    End Sub
    Private Sub cList30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList30.CheckedChanged
        set_EventValue(name150, PcList30, cList30.Checked)
    End Sub
    Private Sub cList31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList31.CheckedChanged
        set_EventValue(name151, PcList31, cList31.Checked)
    End Sub
    Private Sub cList32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList32.CheckedChanged
        set_EventValue(name152, PcList32, cList32.Checked)
    End Sub
    Private Sub cList33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList33.CheckedChanged
        set_EventValue(name153, PcList33, cList33.Checked)
    End Sub
    Private Sub cList34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList34.CheckedChanged
        set_EventValue(name154, PcList34, cList34.Checked)
    End Sub

    Private Sub cList35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList35.CheckedChanged
        set_EventValue(name155, PcList35, cList35.Checked)
    End Sub
    Private Sub cList36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList36.CheckedChanged
        set_EventValue(name156, PcList36, cList36.Checked)
    End Sub
    Private Sub cList37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList37.CheckedChanged
        set_EventValue(name157, PcList37, cList37.Checked)
    End Sub
    Private Sub cList38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList38.CheckedChanged
        set_EventValue(name158, PcList38, cList38.Checked)
    End Sub
    Private Sub cList39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList39.CheckedChanged
        set_EventValue(name159, PcList39, cList39.Checked)
    End Sub
    Private Sub cList40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cList40.CheckedChanged
        set_EventValue(name160, PcList40, cList40.Checked)
    End Sub
    Private Sub cDevp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDevp.CheckedChanged
        ' cDevp takes the next key after the list, name161, with its own field PcDevp.
        set_EventValue(name161, PcDevp, cDevp.Checked)
    End Sub


    Private Sub clearText()

    End Sub

    ''' <summary>
    ''' Links every tblSprProgramms row to a maker through fldKodCorp by matching its fldCorp text
    ''' against maker names, inserting a maker when none matches; it always uses S_Con1, not a
    ''' connection string from its caller.
    ''' </summary>
    Private Sub RemoveSprProgCorp()
        Dim setConnection As SqlConnection = New SqlConnection(S_Con1)
        Dim daSprProg As SqlDataAdapter = New SqlDataAdapter("select * from tblSprProgramms", setConnection)
        ' Only the program adapter and the one-row maker adapter get a SqlCommandBuilder, as only
        ' those two write back; daCorp is used just for reading.
        Dim cmdSprProg As SqlCommandBuilder = New SqlCommandBuilder(daSprProg)
        ' top 1 is enough because this adapter serves as the maker table's schema and insert path,
        ' never as the lookup list.
        Dim daMakers As SqlDataAdapter = New SqlDataAdapter("select top 1 * from tblSprCorp", setConnection)
        Dim cmdMakers As SqlCommandBuilder = New SqlCommandBuilder(daMakers)
        Dim daCorp As SqlDataAdapter = New SqlDataAdapter("select * from tblSprCorp", setConnection)
        Dim rowSprProg As DataRow
        Dim rowCorp As DataRow
        Dim rowMakers As DataRow
        Dim dsSprCorp As DataSet = New DataSet
        ' Two database tables feed three DataSet tables: tblSprProg holds programs, tblSprCorp is
        ' the insert buffer for makers, tblCorp is the lookup list of all makers.
        daSprProg.Fill(dsSprCorp, "tblSprProg")
        daMakers.Fill(dsSprCorp, "tblSprCorp")
        daCorp.Fill(dsSprCorp, "tblCorp")
        Dim flagKodCorp As Boolean = False
        ' The placeholder never reaches the database in the normal path: each iteration sets
        ' KodCorp to a found or newly inserted maker code before writing it.
        Dim KodCorp As String = "xxx"
        For Each rowSprProg In dsSprCorp.Tables("tblSprProg").Rows
            KodCorp = "xxx"
            flagKodCorp = False
            ' The maker list is reloaded for each program so makers inserted for earlier rows are
            ' found, e.g. two programs naming "X" produce one insert, not two; clearing first
            ' stops Fill from appending a second copy, since the table has no key to merge on.
            dsSprCorp.Tables("tblCorp").Rows.Clear()
            daCorp.Fill(dsSprCorp, "tblCorp")
            For Each rowCorp In dsSprCorp.Tables("tblCorp").Rows
                ' Case and surrounding spaces are ignored, so " abc" matches "ABC"; the first
                ' matching maker wins.
                If rowSprProg("fldCorp").ToString.ToUpper.Trim = rowCorp("fldName").ToString.ToUpper.Trim Then
                    KodCorp = CStr(rowCorp("fldKodCorp"))
                    flagKodCorp = True
                    Exit For
                End If
            Next
            If Not flagKodCorp Then
                ' Rows.Clear drops the previously inserted maker from the buffer without marking
                ' it deleted, so the next update sends only the new row and deletes nothing in the
                ' database.
                dsSprCorp.Tables("tblSprCorp").Rows.Clear()

                rowMakers = dsSprCorp.Tables("tblSprCorp").NewRow
                add_tmp(rowMakers, "fldKodCorp")
                rowMakers.Item("fldName") = rowSprProg("fldCorp")
                rowMakers.Item("fldWWW") = " "
                rowMakers.Item("fldNote") = EmptyString
                add_Row(dsSprCorp, rowMakers, "tblSprCorp", "fldKodCorp")
                update_table(dsSprCorp, daMakers, "tblSprCorp", "fldKodCorp", rowMakers, 1)
                ' The code is read back from the row after update_table, so it holds whatever
                ' update_table left in fldKodCorp once the insert was sent.
                KodCorp = CStr(rowMakers.Item("fldKodCorp"))
            End If
            rowSprProg.Item("fldKodCorp") = KodCorp
            ' Each program row is written back at once, inside the loop, carrying its maker code.
            update_table(dsSprCorp, daSprProg, "tblSprProg", "fldKodProgramms", rowSprProg, 1)
        Next
    End Sub

    ''' <summary>
    ''' Replaces blank or null values of column field in table n_T with def, then runs
    ''' table-specific follow-up when any replacement happened and shows at most one error at the
    ''' end; sc1 is the connection string, n_T goes straight into the query text, and itm is handed
    ''' through to update_table.
    ''' </summary>
    Private Sub test_fieldStrNew1(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As String)
        Dim c_con As New SqlConnection(sc1)
        Dim da As New SqlDataAdapter("select * from " & n_T & " ", c_con)
        Dim cmd As SqlCommandBuilder
        Dim ds As New DataSet
        Dim flag As Boolean = False
        Dim failure As Exception = Nothing
        Try
            cmd = New SqlCommandBuilder(da)
            da.Fill(ds, n_T)

            For i As Integer = 0 To ds.Tables(n_T).Rows.Count - 1
                Try
                    Dim s As String
                    ' CStr throws on a DBNull value, so null fields land in the outer catch and
                    ' get the default the same way blank ones do.
                    s = CStr(ds.Tables(n_T).Rows(i).Item(field))
                    ' Whitespace-only text counts as blank because of Trim.
                    If s.Trim = "" Then
                        Try
                            ' flag is set before the assignment, so the follow-up runs even when
                            ' assigning def or add_Field1 fails; those failures are swallowed.
                            flag = True
                            ds.Tables(n_T).Rows(i).Item(field) = def
                            add_Field1(n_T, ds.Tables(n_T).Rows(i), def)
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex_ As Exception
                    flag = True
                    Try
                        ds.Tables(n_T).Rows(i).Item(field) = def
                        add_Field1(n_T, ds.Tables(n_T).Rows(i), def)
                    Catch ex As Exception
                    End Try
                End Try
                ' Changes are sent row by row inside the loop, not once after it. A failure on one
                ' row is kept and the scan goes on with the next row.
                Try
                    update_table(ds, da, n_T, itm)
                Catch ex As Exception
                    ' Only the first row failure is kept; RejectChanges returns that row to its
                    ' loaded values so the update calls made for later rows do not meet its
                    ' pending change again.
                    If failure Is Nothing Then failure = ex
                    ds.Tables(n_T).Rows(i).RejectChanges()
                End Try
            Next
        Catch ex As Exception
            ' An error outside the row loop, such as from Fill, replaces any row failure kept so
            ' far, so the message shows that error.
            failure = ex
        End Try
        ' The follow-up runs only if at least one field was empty or null. Program references
        ' relink makers, tblProgramms gets nothing, and tblSprPeople goes to add_Doc; other tables
        ' such as tblSprState get nothing, as their rows hold no passports.
        If flag Then

            ' This follow-up runs before any error message and even when updates failed, since
            ' flag only records that a blank or null value was met.
            If n_T = "tblSprProgramms" Then
                RemoveSprProgCorp()
            ElseIf n_T = "tblProgramms" Then

            ElseIf n_T = "tblSprPeople" Then
                add_Doc(sc1)
            End If

        End If
        If failure IsNot Nothing Then
            ' One message per call, however many rows failed.
            MsgBox(failure.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End If
    End Sub

End Class
