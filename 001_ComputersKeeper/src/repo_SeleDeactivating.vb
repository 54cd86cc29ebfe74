' Edits a single deactivation record and prints it through an Excel template. The constructor
' loads tblDeactivating into the shared DataSet ds, adding a blank row if the table is empty, and
' copies row 0 into the text boxes. If the user agrees, it then overwrites several boxes with data
' about the device whose code is in strKodDevice. Clicking Button1 reloads the table, writes the
' boxes back into row 0 and passes it to update_table. It then builds a placeholder/value array
' from that row for Export_At_Excel and closes the form.
Imports System.Data.OleDb
Imports System.Array

Public Class repo_SeleDeactivating
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Built from S_Con and shared by both adapters; Fill opens and closes it itself when it is
    ''' closed.
    ''' </summary>
    Private c As OleDbConnection
    ''' <summary>
    ''' da reads device data joined with the type, model and state reference tables; da1 reads
    ''' tblDeactivating, whose row 0 is the record this form edits.
    ''' </summary>
    Private da, da1 As OleDbDataAdapter
    ''' <summary>
    ''' Each builder generates insert, update and delete commands for its adapter from the adapter's
    ''' select, which the adapter needs when its changes are written back.
    ''' </summary>
    Private cb, cb1 As OleDbCommandBuilder
    ''' <summary>
    ''' Holds the tblDeactivating rows as table 0 (filled first) and the device lookup as the table
    ''' named tblDevice.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Russian defaults; init_comp replaces all three with English text when Lang is "2".
    ''' </summary>
    Private s1 As String = "Хотите загрузить данные из таблиц ?"
    Private s2 As String = "Внимание ..."
    Private s3 As String = "Нет данных для печати."


    Public Sub New()
        '-----------------------------------
        ' Вызов, требуемый конструктору форм Windows Forms.
        InitializeComponent()
        ' Must follow InitializeComponent, because init_comp writes into labels and text boxes
        ' created there.
        init_comp()

    End Sub


    ''' <summary>
    ''' Sets the language, loads or creates the record, shows it, then optionally pulls device
    ''' details into some of the boxes; the later steps overwrite boxes filled by the earlier ones.
    ''' </summary>
    Private Sub init_comp()
        'объявление Language 
        If Lang = "2" Then
            Me.Text = "Deactivating"
            s1 = "Load data from table?"
            s2 = "Attention ..."
            s3 = "No data for printing."

            Label1.Text = "Company"
            Label2.Text = "Subdivision"
            Label3.Text = "Responsible person"
            Label4.Text = "Chief"
            Label5.Text = "Reason for document"
            Label6.Text = "Reason deactivation"
            Label7.Text = "Name object"
            Label8.Text = "Inv number"
            Label9.Text = "Works number"
            Label10.Text = "Original cost"
            Label11.Text = "Conclusion of commission"
            Label12.Text = "Chairman of commission"
            Label13.Text = "Members of commission"
            Label15.Text = "Chief accountant"
            Label14.Text = "List of enclosed documents"
            Button1.Text = "Next >>"
        End If
        'проверка на тип лицензии
        If TypeOfVersion = "0" Then 'лицензия полная

            ' The connection, adapters and builders are created and the table filled only inside
            ' this branch.
            c = New OleDbConnection(S_Con)
            ' This unfiltered join is never filled as is; its text is replaced with a filtered
            ' version before da is first used.
            da = New OleDbDataAdapter("select tblDevice.*, tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprState.fldName FROM ((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel ", c)
            cb = New OleDbCommandBuilder(da)
            da1 = New OleDbDataAdapter("select * from tblDeactivating ", c)
            cb1 = New OleDbCommandBuilder(da1)
            ' Fill without a table name creates a table named "Table" at index 0, the name excel
            ' later passes to Export_At_Excel.
            da1.Fill(ds)

        End If
        'проверка на кол-во записей "=0"
        If ds.Tables(0).Rows.Count = 0 Then
            ' An empty table gets one blank row, so the rest of the form can always work on row 0.
            Dim d1 As DataRow = ds.Tables(0).NewRow

            ' The key column fldK is also set to EmptyString; fldK is the key name later passed to
            ' update_table.
            d1("fldK") = EmptyString
            d1("fldNameOrg") = EmptyString
            d1("fldNp") = EmptyString
            d1("fldDolDir") = EmptyString
            d1("fldRash") = EmptyString
            d1("fldOsn") = EmptyString
            d1("fldMol") = EmptyString
            d1("fldReason") = EmptyString
            d1("fldN1") = EmptyString
            d1("fldN2") = EmptyString
            d1("fldN3") = EmptyString
            d1("fldN4") = EmptyString
            d1("fldInv1") = EmptyString
            d1("fldInv2") = EmptyString
            d1("fldInv3") = EmptyString
            d1("fldInv4") = EmptyString
            d1("fldSn1") = EmptyString
            d1("fldSn2") = EmptyString
            d1("fldSn3") = EmptyString
            d1("fldSn4") = EmptyString
            d1("fldCost1") = EmptyString
            d1("fldCost2") = EmptyString
            d1("fldCost3") = EmptyString
            d1("fldCost4") = EmptyString
            d1("fldZ1") = EmptyString
            d1("fldZ2") = EmptyString
            d1("fldD") = EmptyString
            d1("fldDol") = EmptyString
            d1("fldFio") = EmptyString
            d1("fldDol1") = EmptyString
            d1("fldFio1") = EmptyString
            d1("fldDol2") = EmptyString
            d1("fldFio2") = EmptyString
            d1("fldDol3") = EmptyString
            d1("fldFio3") = EmptyString

            ds.Tables(0).Rows.Add(d1)
            ' Called right away, so the blank row is handed to update_table before the user edits
            ' anything.
            update_table(ds, da1, "tblDeactivating", "fldK")
        End If
        'проверка на кол-во записей ">0"
        If ds.Tables(0).Rows.Count > 0 Then
            ' Only row 0 is shown; a DBNull column gives an empty string through ToString, so null
            ' fields appear as empty boxes.
            txtNameOrg.Text = ds.Tables(0).Rows(0).Item("fldNameOrg").ToString.Trim
            txtNp.Text = ds.Tables(0).Rows(0).Item("fldNp").ToString.Trim
            txtDolDir.Text = ds.Tables(0).Rows(0).Item("fldDolDir").ToString.Trim
            txtRash.Text = ds.Tables(0).Rows(0).Item("fldRash").ToString.Trim
            txtOsn.Text = ds.Tables(0).Rows(0).Item("fldOsn").ToString.Trim
            txtMol.Text = ds.Tables(0).Rows(0).Item("fldMol").ToString.Trim
            txtReason.Text = ds.Tables(0).Rows(0).Item("fldReason").ToString.Trim
            txtN1.Text = ds.Tables(0).Rows(0).Item("fldN1").ToString.Trim
            txtN2.Text = ds.Tables(0).Rows(0).Item("fldN2").ToString.Trim
            txtN3.Text = ds.Tables(0).Rows(0).Item("fldN3").ToString.Trim
            txtN4.Text = ds.Tables(0).Rows(0).Item("fldN4").ToString.Trim
            txtInv1.Text = ds.Tables(0).Rows(0).Item("fldInv1").ToString.Trim
            txtInv2.Text = ds.Tables(0).Rows(0).Item("fldInv2").ToString.Trim
            txtInv3.Text = ds.Tables(0).Rows(0).Item("fldInv3").ToString.Trim
            txtInv4.Text = ds.Tables(0).Rows(0).Item("fldInv4").ToString.Trim
            txtSn1.Text = ds.Tables(0).Rows(0).Item("fldSn1").ToString.Trim
            txtSn2.Text = ds.Tables(0).Rows(0).Item("fldSn2").ToString.Trim
            txtSn3.Text = ds.Tables(0).Rows(0).Item("fldSn3").ToString.Trim
            txtSn4.Text = ds.Tables(0).Rows(0).Item("fldSn4").ToString.Trim
            txtCost1.Text = ds.Tables(0).Rows(0).Item("fldCost1").ToString.Trim
            txtCost2.Text = ds.Tables(0).Rows(0).Item("fldCost2").ToString.Trim
            txtCost3.Text = ds.Tables(0).Rows(0).Item("fldCost3").ToString.Trim
            txtCost4.Text = ds.Tables(0).Rows(0).Item("fldCost4").ToString.Trim
            txtZ1.Text = ds.Tables(0).Rows(0).Item("fldZ1").ToString.Trim
            txtZ2.Text = ds.Tables(0).Rows(0).Item("fldZ2").ToString.Trim
            txtD.Text = ds.Tables(0).Rows(0).Item("fldD").ToString.Trim
            txtDol.Text = ds.Tables(0).Rows(0).Item("fldDol").ToString.Trim
            txtFio.Text = ds.Tables(0).Rows(0).Item("fldFio").ToString.Trim
            txtDol1.Text = ds.Tables(0).Rows(0).Item("fldDol1").ToString.Trim
            txtFio1.Text = ds.Tables(0).Rows(0).Item("fldFio1").ToString.Trim
            txtDol2.Text = ds.Tables(0).Rows(0).Item("fldDol2").ToString.Trim
            txtFio2.Text = ds.Tables(0).Rows(0).Item("fldFio2").ToString.Trim
            txtDol3.Text = ds.Tables(0).Rows(0).Item("fldDol3").ToString.Trim
            txtFio3.Text = ds.Tables(0).Rows(0).Item("fldFio3").ToString.Trim

        End If
        'загрузка из справочников
        If MsgBox(s1, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
            ' Same join as before but restricted to one device by a positional OleDb parameter.
            da.SelectCommand.CommandText = "select tblDevice.*, tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprState.fldName FROM ((tblDevice INNER JOIN tblSprState ON tblDevice.fldKodState = tblSprState.fldKodState) INNER JOIN tblSprType ON tblDevice.fldKodType = tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel = tblSprModel.fldKodModel where tblDevice.fldKodDevice=? "
            da.SelectCommand.Parameters.Clear()
            ' OleDb binds parameters by position, so the name "?" is not significant;
            ' concatenating with "" turns a Nothing code into an empty string.
            da.SelectCommand.Parameters.AddWithValue("?", strKodDevice & "")
            ' Fills a second table named tblDevice, leaving table 0 as the deactivation record.
            da.Fill(ds, "tblDevice")

            Dim s_Inv, s_ser As String
            s_Inv = ""
            s_ser = ""

            ' When no device matches the code, every box keeps its stored value.
            If ds.Tables("tblDevice").Rows.Count > 0 Then

                s_Inv = ds.Tables("tblDevice").Rows(0).Item("fldInvNom").ToString.Trim
                ' Inventory and serial numbers overwrite only when non-empty; for example, a blank
                ' fldInvNom leaves the stored txtInv2 value in place.
                If (s_Inv <> "") Then txtInv2.Text = s_Inv.Trim
                '---------------------------------
                s_ser = ds.Tables("tblDevice").Rows(0).Item("fldSerNom").ToString.Trim
                If (s_ser <> "") Then txtSn2.Text = s_ser.Trim
                '--------------------
                txtN1.Text = ds.Tables("tblDevice").Rows(0).Item("fldNameType").ToString.Trim
                txtN2.Text = ds.Tables("tblDevice").Rows(0).Item("fldNameModel").ToString.Trim
                ' txtReason receives the state name fldName from tblSprState.
                txtReason.Text = ds.Tables("tblDevice").Rows(0).Item("fldName").ToString.Trim
                txtCost2.Text = ds.Tables("tblDevice").Rows(0).Item("fldPrice").ToString.Trim
            End If
        End If


    End Sub

    ''' <summary>
    ''' Saves the boxes into the record, prints it and closes the form, in that order.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears every table in ds, including tblDevice, then re-reads tblDeactivating, so the
        ' edits are applied to the row as it currently is in the database.
        ds.Clear()
        da1.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Every edited box goes back to the same column it was loaded from; only row 0 is
            ' changed.
            ds.Tables(0).Rows(0).Item("fldNameOrg") = txtNameOrg.Text
            ds.Tables(0).Rows(0).Item("fldNp") = txtNp.Text
            ds.Tables(0).Rows(0).Item("fldDolDir") = txtDolDir.Text
            ds.Tables(0).Rows(0).Item("fldRash") = txtRash.Text
            ds.Tables(0).Rows(0).Item("fldOsn") = txtOsn.Text
            ds.Tables(0).Rows(0).Item("fldMol") = txtMol.Text
            ds.Tables(0).Rows(0).Item("fldReason") = txtReason.Text
            ds.Tables(0).Rows(0).Item("fldN1") = txtN1.Text
            ds.Tables(0).Rows(0).Item("fldN2") = txtN2.Text
            ds.Tables(0).Rows(0).Item("fldN3") = txtN3.Text
            ds.Tables(0).Rows(0).Item("fldN4") = txtN4.Text
            ds.Tables(0).Rows(0).Item("fldInv1") = txtInv1.Text
            ds.Tables(0).Rows(0).Item("fldInv2") = txtInv2.Text
            ds.Tables(0).Rows(0).Item("fldInv3") = txtInv3.Text
            ds.Tables(0).Rows(0).Item("fldInv4") = txtInv4.Text
            ds.Tables(0).Rows(0).Item("fldSn1") = txtSn1.Text
            ds.Tables(0).Rows(0).Item("fldSn2") = txtSn2.Text
            ds.Tables(0).Rows(0).Item("fldSn3") = txtSn3.Text
            ds.Tables(0).Rows(0).Item("fldSn4") = txtSn4.Text
            ds.Tables(0).Rows(0).Item("fldCost1") = txtCost1.Text
            ds.Tables(0).Rows(0).Item("fldCost2") = txtCost2.Text
            ds.Tables(0).Rows(0).Item("fldCost3") = txtCost3.Text
            ds.Tables(0).Rows(0).Item("fldCost4") = txtCost4.Text
            ds.Tables(0).Rows(0).Item("fldZ1") = txtZ1.Text
            ds.Tables(0).Rows(0).Item("fldZ2") = txtZ2.Text
            ds.Tables(0).Rows(0).Item("fldD") = txtD.Text
            ds.Tables(0).Rows(0).Item("fldFio") = txtFio.Text
            ds.Tables(0).Rows(0).Item("fldDol") = txtDol.Text
            ds.Tables(0).Rows(0).Item("fldFio1") = txtFio1.Text
            ds.Tables(0).Rows(0).Item("fldDol1") = txtDol1.Text
            ds.Tables(0).Rows(0).Item("fldFio2") = txtFio2.Text
            ds.Tables(0).Rows(0).Item("fldDol2") = txtDol2.Text
            ds.Tables(0).Rows(0).Item("fldFio3") = txtFio3.Text
            ds.Tables(0).Rows(0).Item("fldDol3") = txtDol3.Text
            ' Saving happens only when the reloaded table has a row.
            update_table(ds, da1, "tblDeactivating", "fldK")
        End If
        ' excel reads the in-memory row just written, so the printout matches the boxes.
        excel()

        ' The form closes after the export whether or not anything was saved or printed.
        Close()
    End Sub
    ''' <summary>
    ''' Builds the template substitution array from row 0 of table 0 and hands it to
    ''' Export_At_Excel, or shows s3 when there is no row.
    ''' </summary>
    Private Sub excel()
        Dim ar(,) As String
        Dim n As Integer
        ' With n = 33 the array has rows 0 to 33, one for each of the 34 printed fields.
        n = 33
        ' Column 0 holds the placeholder tag and column 2 the value; column 1 is never set and
        ' stays Nothing.
        ReDim ar(n, 2)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Each tag is "&D_" followed by the column name, such as "&D_fldNameOrg" for
            ' fldNameOrg.
            ar(0, 0) = "&D_fldNameOrg" : ar(0, 2) = ds.Tables(0).Rows(0).Item("fldNameOrg").ToString.Trim
            ar(1, 0) = "&D_fldNp" : ar(1, 2) = ds.Tables(0).Rows(0).Item("fldNp").ToString.Trim
            ar(2, 0) = "&D_fldDolDir" : ar(2, 2) = ds.Tables(0).Rows(0).Item("fldDolDir").ToString.Trim
            ar(3, 0) = "&D_fldRash" : ar(3, 2) = ds.Tables(0).Rows(0).Item("fldRash").ToString.Trim
            ar(4, 0) = "&D_fldOsn" : ar(4, 2) = ds.Tables(0).Rows(0).Item("fldOsn").ToString.Trim
            ar(5, 0) = "&D_fldMol" : ar(5, 2) = ds.Tables(0).Rows(0).Item("fldMol").ToString.Trim
            ar(6, 0) = "&D_fldReason" : ar(6, 2) = ds.Tables(0).Rows(0).Item("fldReason").ToString.Trim

            ar(7, 0) = "&D_fldN1" : ar(7, 2) = ds.Tables(0).Rows(0).Item("fldN1").ToString.Trim
            ar(8, 0) = "&D_fldN2" : ar(8, 2) = ds.Tables(0).Rows(0).Item("fldN2").ToString.Trim
            ar(9, 0) = "&D_fldN3" : ar(9, 2) = ds.Tables(0).Rows(0).Item("fldN3").ToString.Trim
            ar(10, 0) = "&D_fldN4" : ar(10, 2) = ds.Tables(0).Rows(0).Item("fldN4").ToString.Trim
            ar(11, 0) = "&D_fldInv1" : ar(11, 2) = ds.Tables(0).Rows(0).Item("fldInv1").ToString.Trim
            ar(12, 0) = "&D_fldInv2" : ar(12, 2) = ds.Tables(0).Rows(0).Item("fldInv2").ToString.Trim
            ar(13, 0) = "&D_fldInv3" : ar(13, 2) = ds.Tables(0).Rows(0).Item("fldInv3").ToString.Trim
            ar(14, 0) = "&D_fldInv4" : ar(14, 2) = ds.Tables(0).Rows(0).Item("fldInv4").ToString.Trim
            ar(15, 0) = "&D_fldSn1" : ar(15, 2) = ds.Tables(0).Rows(0).Item("fldSn1").ToString.Trim
            ar(16, 0) = "&D_fldSn2" : ar(16, 2) = ds.Tables(0).Rows(0).Item("fldSn2").ToString.Trim
            ar(17, 0) = "&D_fldSn3" : ar(17, 2) = ds.Tables(0).Rows(0).Item("fldSn3").ToString.Trim
            ar(18, 0) = "&D_fldSn4" : ar(18, 2) = ds.Tables(0).Rows(0).Item("fldSn4").ToString.Trim
            ar(19, 0) = "&D_fldCost1" : ar(19, 2) = ds.Tables(0).Rows(0).Item("fldCost1").ToString.Trim
            ar(20, 0) = "&D_fldCost2" : ar(20, 2) = ds.Tables(0).Rows(0).Item("fldCost2").ToString.Trim
            ar(21, 0) = "&D_fldCost3" : ar(21, 2) = ds.Tables(0).Rows(0).Item("fldCost3").ToString.Trim
            ar(22, 0) = "&D_fldCost4" : ar(22, 2) = ds.Tables(0).Rows(0).Item("fldCost4").ToString.Trim
            ar(23, 0) = "&D_fldZ1" : ar(23, 2) = ds.Tables(0).Rows(0).Item("fldZ1").ToString.Trim
            ar(24, 0) = "&D_fldZ2" : ar(24, 2) = ds.Tables(0).Rows(0).Item("fldZ2").ToString.Trim
            ar(25, 0) = "&D_fldD" : ar(25, 2) = ds.Tables(0).Rows(0).Item("fldD").ToString.Trim
            ar(26, 0) = "&D_fldDol" : ar(26, 2) = ds.Tables(0).Rows(0).Item("fldDol").ToString.Trim
            ar(27, 0) = "&D_fldFio" : ar(27, 2) = ds.Tables(0).Rows(0).Item("fldFio").ToString.Trim
            ar(28, 0) = "&D_fldDol1" : ar(28, 2) = ds.Tables(0).Rows(0).Item("fldDol1").ToString.Trim
            ar(29, 0) = "&D_fldFio1" : ar(29, 2) = ds.Tables(0).Rows(0).Item("fldFio1").ToString.Trim
            ar(30, 0) = "&D_fldDol2" : ar(30, 2) = ds.Tables(0).Rows(0).Item("fldDol2").ToString.Trim
            ar(31, 0) = "&D_fldFio2" : ar(31, 2) = ds.Tables(0).Rows(0).Item("fldFio2").ToString.Trim
            ar(32, 0) = "&D_fldDol3" : ar(32, 2) = ds.Tables(0).Rows(0).Item("fldDol3").ToString.Trim
            ar(33, 0) = "&D_fldFio3" : ar(33, 2) = ds.Tables(0).Rows(0).Item("fldFio3").ToString.Trim
            ' The wait cursor is shown only for the duration of the export call.
            Cursor = Cursors.WaitCursor
            ' Passes the template file Oc04.xlt, the DataSet with its table name "Table", the
            ' array and its upper bound n.
            Export_At_Excel("Oc04.xlt", "Oc04", ds, "Table", 85, 15, False, 85, 15, ar, n, False)
            Cursor = Cursors.Default
        Else
            ' Reached only when table 0 has no rows, so there is nothing to fill into the
            ' template.
            MsgBox(s3, MsgBoxStyle.OkOnly, s2)
        End If
    End Sub
End Class
