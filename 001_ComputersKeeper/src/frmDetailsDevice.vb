Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Details of the device strKodDevice. Saving writes the row back, sets enable_Device and leaves
''' the new tree label in strTextDevice; the callers then reload the device or relabel its node.
''' </summary>
Partial Public Class frmDetailsDevice

    ''' <summary>
    ''' Holds three tables: tblDevice with the one editable row, tblName with the type and model
    ''' names shown read-only, and tblSprState with the state list for cmbState.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Stays Nothing when no device row was read; Load closes the form on that, and btnSave writes
    ''' into this row.
    ''' </summary>
    Dim dr As DataRow = Nothing
    ''' <summary>
    ''' Only one adapter pair is set up, the OleDb one or the SqlClient one, chosen by
    ''' TypeOfVersion; btnSave passes the same one to update_table.
    ''' </summary>
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' The builder derives the update commands for da from its "select *" query, which lets
    ''' update_table write dr back.
    ''' </summary>
    Dim cm As OleDbCommandBuilder
    Dim daSQL As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder
    ''' <summary>
    ''' Runs parallel to cmbState's items: arrState(i) is the fldKodState of list entry i, so saving
    ''' maps the selected index back to a code.
    ''' </summary>
    Dim arrState() As String
    ''' <summary>
    ''' These separators go into the tree label built on save; init_comp switches them to the
    ''' English forms.
    ''' </summary>
    Dim s_snn As String = " сн № "
    Dim s_inn As String = " ин № "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            s_snn = " sn N "
            s_inn = " in N "
            Me.Text = "The data on the device"
            Label1.Text = "Type"
            Label2.Text = "Model"
            Label4.Text = "Serial number"
            Label5.Text = "Inventory number"
            Label6.Text = "Account number"
            Label7.Text = "Date"
            Label16.Text = "Price"
            Label12.Text = "Warranty card"
            Label13.Text = "Date"
            Label14.Text = "Period"
            Label15.Text = "Date of end"
            Label17.Text = "Device status"
            Label30.Text = "Note"
            btnSave.Text = "Save"
            btnCancel.Text = "Cancel"
        End If
        ' The user's rights on tblDevice decide whether the details can be saved.
        btnSave.Visible = Access("tblDevice")

        ' "0" reads through OleDb with a positional ?, "1" through SqlClient with @kod.
        If TypeOfVersion = "0" Then
            Dim c As New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblDevice where fldKodDevice=? ", c)
            da.SelectCommand.Parameters.AddWithValue("fldKodDevice", strKodDevice & "")
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblDevice")
            ' The name and state queries share the connection c with da; Fill opens and closes a
            ' closed connection by itself.
            Dim da1 As New OleDbDataAdapter("select tblSprType.fldNameType, tblSprModel.fldNameModel from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodDevice=? ", c)
            da1.SelectCommand.Parameters.AddWithValue("fldKodDevice", strKodDevice & "")
            da1.Fill(ds, "tblName")
            Dim da2 As New OleDbDataAdapter("select fldKodState, fldName from tblSprState order by fldName", c)
            da2.Fill(ds, "tblSprState")
        End If
        If TypeOfVersion = "1" Then
            Dim cSQL As New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblDevice where fldKodDevice=@kod ", cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@kod", strKodDevice & "")
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblDevice")
            Dim da1 As New SqlDataAdapter("select tblSprType.fldNameType, tblSprModel.fldNameModel from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodDevice=@kod ", cSQL)
            da1.SelectCommand.Parameters.AddWithValue("@kod", strKodDevice & "")
            da1.Fill(ds, "tblName")
            Dim da2 As New SqlDataAdapter("select fldKodState, fldName from tblSprState order by fldName", cSQL)
            da2.Fill(ds, "tblSprState")
        End If

        ' With "xxx" or a device deleted meanwhile there is nothing to show; Load closes the form.
        If ds.Tables.Count = 0 OrElse ds.Tables("tblDevice").Rows.Count = 0 Then Exit Sub
        dr = ds.Tables("tblDevice").Rows(0)

        ' ReDim takes an upper bound, so Count states give Count + 1 slots; for 5 states indices 0
        ' to 5 exist and the last stays unused.
        ReDim arrState(ds.Tables("tblSprState").Rows.Count)
        Dim j As Integer = 0
        ' Items come in fldName order, so index j is the same in cmbState and arrState; if no code
        ' matches the device's state, SelectedIndex stays -1.
        For Each r As DataRow In ds.Tables("tblSprState").Rows
            cmbState.Items.Add(r("fldName") & "")
            arrState(j) = r("fldKodState") & ""
            If arrState(j) = dr("fldKodState") & "" Then cmbState.SelectedIndex = j
            j = j + 1
        Next

        If ds.Tables("tblName").Rows.Count > 0 Then
            txtType.Text = ds.Tables("tblName").Rows(0)("fldNameType") & ""
            txtModel.Text = ds.Tables("tblName").Rows(0)("fldNameModel") & ""
        End If
        txtSerNom.Text = Trim(dr("fldSerNom") & "")
        txtInvNom.Text = Trim(dr("fldInvNom") & "")
        txtBillNom.Text = dr("fldBillNom") & ""
        Set_RecDate(dr("fldBillDate") & "", txtBillDate)
        ' A null price is shown as "0", so the price box is never left empty.
        txtPrice.Text = IIf(IsDBNull(dr("fldPrice")), "0", dr("fldPrice") & "")
        txtGarNom.Text = dr("fldGarNom") & ""
        Set_RecDate(dr("fldGarDate") & "", txtGarDate)
        txtGarPeriod.Text = dr("fldGarPeriod") & ""
        Set_RecDate(dr("fldGarTo") & "", txtGarTo)
        txtNote.Text = dr("fldNote") & ""
    End Sub

    ''' <summary>
    ''' dr is Nothing when init_comp found no device row, so the form closes before it is shown.
    ''' </summary>
    Private Sub frmDetailsDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dr Is Nothing Then Me.Close()
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        ' The check runs as the box loses focus; its result is not used here, because btnSave
        ' checks again and stops.
        test_int(txtPrice)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' When the price fails the check, nothing is written and the form stays open.
        If Not test_int(txtPrice) Then Exit Sub
        ' An empty serial or inventory number is stored as one space, as frmArrival stores it.
        dr("fldSerNom") = IIf(txtSerNom.Text = "", " ", txtSerNom.Text)
        dr("fldInvNom") = IIf(txtInvNom.Text = "", " ", txtInvNom.Text)
        dr("fldBillNom") = txtBillNom.Text
        dr("fldBillDate") = Add_RecDate(txtBillDate)
        dr("fldPrice") = CDbl(txtPrice.Text)
        dr("fldGarNom") = txtGarNom.Text
        dr("fldGarDate") = Add_RecDate(txtGarDate)
        dr("fldGarPeriod") = txtGarPeriod.Text
        dr("fldGarTo") = Add_RecDate(txtGarTo)
        ' With nothing selected in cmbState, the stored state code is kept unchanged.
        If cmbState.SelectedIndex >= 0 Then dr("fldKodState") = arrState(cmbState.SelectedIndex)
        dr("fldNote") = txtNote.Text
        ' Only the adapter built in init_comp for this TypeOfVersion exists, so only the matching
        ' call can run.
        If TypeOfVersion = "0" Then update_table(ds, da, "tblDevice", "fldKodDevice", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, daSQL, "tblDevice", "fldKodDevice", dr, 1)

        ' The label is built as the device trees build theirs: type (model) sn … in ….
        strTextDevice = Trim(txtType.Text) & " (" & Trim(txtModel.Text) & ")"
        ' Trimming keeps a number stored as one space out of the label; type "Printer", model
        ' "LJ", serial " " and inventory "123" give "Printer (LJ) ин № 123".
        If Trim(txtSerNom.Text) <> "" Then strTextDevice = strTextDevice & s_snn & Trim(txtSerNom.Text)
        If Trim(txtInvNom.Text) <> "" Then strTextDevice = strTextDevice & s_inn & Trim(txtInvNom.Text)
        ' The caller, such as det, reads this flag after the dialog closes to relabel the device
        ' node with strTextDevice.
        enable_Device = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel writes nothing and leaves enable_Device as the caller set it, so the caller does not
    ''' relabel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
