' Sets up part of the setup form: a conversion that creates one passport document type and copies
' each person's passport columns into the documents table, default values for new rows of several
' tables, and handlers that store option check boxes and a number length. The check box handlers
' first set a program-wide variable, then save it with SaveSetting under MyName and MySection, so
' the option in memory and the stored option match. The number length is clamped to the same
' bounds in two places: when focus leaves its box and when the form closes.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Management
Imports System.DirectoryServices
Imports System.Math
Imports CrystalDecisions.Shared 
Imports CrystalDecisions.CrystalReports.Engine 

Partial Public Class frmSetup
    Inherits parent

    ''' <summary>
    ''' Opens its adapters on the connection string s. If tblSprPeople has any rows, it writes one
    ''' tblSprDocuments row, then one tblDocuments row per person that points at that document row.
    ''' If there are no people, nothing is written.
    ''' </summary>
    Private Sub add_Doc(ByVal s As String)
        Dim cmd As SqlClient.SqlConnection = New SqlClient.SqlConnection(s)
        Dim dataAdapter5 As SqlClient.SqlDataAdapter
        Dim cmdBuilder As SqlClient.SqlCommandBuilder

        Dim dataAdapter6 As SqlClient.SqlDataAdapter
        Dim cmdBuilder1 As SqlClient.SqlCommandBuilder

        Dim dataAdapter7 As SqlClient.SqlDataAdapter
        Dim cmdBuilder2 As SqlClient.SqlCommandBuilder

        dataAdapter5 = New SqlClient.SqlDataAdapter("select * from tblSprPeople ", cmd)
        cmdBuilder = New SqlClient.SqlCommandBuilder(dataAdapter5)

        ' The 'xxx' filter gives the adapter the table's columns for NewRow and lets the command
        ' builder work. Any rows it does load are cleared before the first insert.
        dataAdapter6 = New SqlClient.SqlDataAdapter("select * from tblSprDocuments where fldKodDocument='xxx' ", cmd)
        cmdBuilder1 = New SqlClient.SqlCommandBuilder(dataAdapter6)

        dataAdapter7 = New SqlClient.SqlDataAdapter("select * from tblDocuments where fldKodDocuments='xxx' ", cmd)
        cmdBuilder2 = New SqlClient.SqlCommandBuilder(dataAdapter7)

        Dim r, r_doc_peop As DataRow
        Dim dataSet As New DataSet
        dataAdapter5.Fill(dataSet, "tblSprPeople")
        dataAdapter6.Fill(dataSet, "tblSprDocuments")
        dataAdapter7.Fill(dataSet, "tblDocuments")

        If dataSet.Tables("tblSprPeople").Rows.Count > 0 Then
            ' Clear only drops rows from the DataTable and deletes nothing in the database, so
            ' update_table sees just the new row.
            dataSet.Tables("tblSprDocuments").Rows.Clear()

            r = dataSet.Tables("tblSprDocuments").NewRow
            add_tmp(r, "fldKodDocument")
            r("fldName") = "Паспорт"
            r("fldNote") = EmptyString
            add_Row(dataSet, r, "tblSprDocuments", "fldKodDocument")
            update_table(dataSet, dataAdapter6, "tblSprDocuments", "fldKodDocument", r, 1)
            ' The key is read after update_table, so it holds whatever value the row has once it
            ' is saved. Every person's document row is linked to this key.
            Dim kodd As String = r("fldKodDocument")

            ' r is reused as the loop variable, which is safe only because the document type's key
            ' was already copied into kodd.
            For Each r In dataSet.Tables("tblSprPeople").Rows
                ' Clearing the table on each pass means each update_table call works on a table
                ' holding one person's row.
                dataSet.Tables("tblDocuments").Rows.Clear()

                r_doc_peop = dataSet.Tables("tblDocuments").NewRow
                add_tmp(r_doc_peop, "fldKodDocuments")
                ' fldSerP, fldNP, fldNV and fldDateV on the person are copied to the series,
                ' number, issuer and issue date columns of the document row.
                r_doc_peop("fldSerDoc") = r("fldSerP")
                r_doc_peop("fldNDoc") = r("fldNP")
                r_doc_peop("fldNVDoc") = r("fldNV")
                r_doc_peop("fldDateVDoc") = r("fldDateV")
                r_doc_peop("fldNote") = EmptyString
                r_doc_peop("fldKodDocument") = kodd
                r_doc_peop("fldKodPeople") = r("fldKodPeople")
                add_Row(dataSet, r_doc_peop, "tblDocuments", "fldKodDocuments")
                update_table(dataSet, dataAdapter7, "tblDocuments", "fldKodDocuments", r_doc_peop, 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills default values into a new row, chosen by the table name n_T. A name that matches no
    ''' Case leaves dr unchanged. def goes only into the text and date columns listed; flags get
    ''' False, amounts get 0, and link keys get "xxx".
    ''' </summary>
    Private Sub add_Field1(ByVal n_T As String, ByRef dr As DataRow, ByVal def As String)
        Select Case n_T
            Case "tblSprPeople"
                dr("fldDateBirth") = def
                dr("fldSex") = False
                dr("fldInternet") = False
                dr("fldLocalEmail") = False
                dr("fldPublicEmail") = False
                dr("fldPlaceRegistr") = def
                dr("fldPlaceResiden") = def
            Case "tblSprPlace"
                dr("fldInternet") = False
                dr("fldLocalEmail") = False
                dr("fldPublicEmail") = False
            Case "tblProgramms"
                dr("fldPrice") = 0
                dr("fldPrice1") = 0
                dr("fldPriceU") = 0
                dr("fldCourseU") = 0
                dr("fldKodMol") = "xxx"
                dr("fldBillNom") = def
                ' fldBillDate gets EmptyString, not def, unlike fldBillNom.
                dr("fldBillDate") = EmptyString
            Case "tblSprProgramms"
                dr("fldKodLicense") = "xxx"
            Case "tblSprState"
                dr("fldG") = 0
                dr("fldB") = 0
                dr("fldColor") = False

        End Select
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        show_html(instr_fileAju)
    End Sub

    Private Sub CheckBox33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        PEnableSn = CheckBox33.Checked
        SaveSetting(MyName, MySection, name167, PEnableSn.ToString)
    End Sub

    Private Sub rExcel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rExcel.CheckedChanged
        ToExcel = rExcel.Checked
        SaveSetting(MyName, MySection, name169, ToExcel.ToString)
    End Sub

    Private Sub rOpenOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rOpenOffice.CheckedChanged
        ' ToExcel is taken from rExcel, not rOpenOffice, so this handler saves the same value as
        ' rExcel_CheckedChanged.
        ToExcel = rExcel.Checked
        SaveSetting(MyName, MySection, name169, ToExcel.ToString)
    End Sub

    Private Sub CheckAutoHistory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckAutoHistory.CheckedChanged
        set_EventValue(name170, AutoHistoryForDevice, CheckAutoHistory.Checked)
    End Sub

    Private Sub CheckSuppInvDevice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckSuppInvDevice.CheckedChanged
        set_EventValue(name171, SuppresInvNumberForDevice, CheckSuppInvDevice.Checked)
    End Sub

    Private Sub CheckInvNomDevice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckInvNomDevice.CheckedChanged
        P_InvNom = CheckInvNomDevice.Checked
        SaveSetting(MyName, MySection, name299, CheckInvNomDevice.Checked.ToString)
    End Sub

    Private Sub CheckNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckNumber.CheckedChanged
        ' The length box can be edited only while numbering is switched on.
        tNumber.Enabled = CheckNumber.Checked

        P_InvNumber = CheckNumber.Checked
        SaveSetting(MyName, MySection, name298, P_InvNumber)
    End Sub

    Private Sub frmSetup_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Non-numeric text is neither clamped nor saved, so the earlier stored length stays in
        ' place.
        If IsNumeric(tNumber.Text) Then
            ' Lengths are kept within 1 to 40: above 40 becomes 40, and 0.5 or below becomes 8.
            ' For example, "55" is saved as 40 and "-3" as 8.
            If tNumber.Text > 40 Then tNumber.Text = 40
            If tNumber.Text <= 0.5 Then tNumber.Text = 8
            ' CType rounds a fractional value, so "12.6" is stored as 13.
            P_TNumber = CType(tNumber.Text, Integer)
            SaveSetting(MyName, MySection, name297, P_TNumber)
        End If
    End Sub

    Private Sub tNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNumber.Leave
        ' The clamp matches the one used on closing, so the length is saved as soon as the box
        ' loses focus. The comparisons rely on Visual Basic converting the text to a number.
        test_int(tNumber)
        If tNumber.Text > 40 Then tNumber.Text = 40
        If tNumber.Text <= 0.5 Then tNumber.Text = 8
        P_TNumber = CType(tNumber.Text, Integer)
        SaveSetting(MyName, MySection, name297, P_TNumber)
    End Sub

End Class
