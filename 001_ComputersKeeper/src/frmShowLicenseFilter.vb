''' <summary>
''' Lets the user build a license filter. On construction it loads program types, suppliers and
''' firms into three combo boxes, and keeps each row's code in a parallel array at the same index as
''' its combo item. TypeOfVersion picks either the OleDb or the SqlClient connection and adapters,
''' and each method branches the same way. The apply button turns the checked combos and the date
''' pickers into the shared s_where, d_x1 and d_x2 values. It then probes tblLicense for one
''' matching row and opens frmShowLicense under the owner form, asking first when nothing matched.
''' </summary>
Public Class frmShowLicenseFilter
    Inherits parent
    ''' <summary>
    ''' Codes parallel to the combo items: arrSupp(n) is the key for cmbSupplier item n, and
    ''' likewise for the other two arrays. Each holds up to 200001 entries, filled from index 0.
    ''' </summary>
    Private arrSupp(200000) As String
    Private arrType(200000) As String
    Private arrOwner(200000) As String
    Private c As OleDb.OleDbConnection
    Private daType As OleDb.OleDbDataAdapter
    Private daSupp As OleDb.OleDbDataAdapter
    Private daOwner As OleDb.OleDbDataAdapter
    Private daTest As OleDb.OleDbDataAdapter
    Private cSQL As SqlClient.SqlConnection
    Private daSQLType As SqlClient.SqlDataAdapter
    Private daSQLSupp As SqlClient.SqlDataAdapter
    Private daSQLOwner As SqlClient.SqlDataAdapter
    Private daSQLTest As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Caches the three lookup tables plus tblTest, the one-row probe result that is reused on each
    ''' apply.
    ''' </summary>
    Private ds As DataSet = New DataSet
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Выбранные Вами лицензии в картотеке не найдены"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    ''' <summary>
    ''' Fill opens and closes a closed connection by itself, so no explicit Open is needed. daTest
    ''' is only prepared here; its query text and parameter values are set on each apply.
    ''' </summary>
    Private Sub init_comp()

        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            daType = New OleDb.OleDbDataAdapter("SELECT fldName, fldKodTypeProgram FROM tblTypeProgram ORDER BY fldName", c)
            daType.Fill(ds, "tblTypeProgram")

            daSupp = New OleDb.OleDbDataAdapter("SELECT fldName, fldKodSupplier FROM tblSprSupplier ORDER BY fldName", c)
            daSupp.Fill(ds, "tblSprSupplier")

            daOwner = New OleDb.OleDbDataAdapter("SELECT fldName, fldKodFirm FROM tblSprFirm ORDER BY fldName", c)
            daOwner.Fill(ds, "tblOwner")

            daTest = New OleDb.OleDbDataAdapter("SELECT top 1 fldKodLicense FROM tblLicense ", c)
            ' OleDb binds ? placeholders by position, so these two must stay in this order (start,
            ' then end). The names serve only for the lookups in Button1_Click.
            daTest.SelectCommand.Parameters.AddWithValue("fldDateLicense", Today)
            daTest.SelectCommand.Parameters.AddWithValue("fldDateLicense1", Today)
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQLType = New SqlClient.SqlDataAdapter("SELECT fldName, fldKodTypeProgram FROM tblTypeProgram ORDER BY fldName", cSQL)
            daSQLType.Fill(ds, "tblTypeProgram")

            daSQLSupp = New SqlClient.SqlDataAdapter("SELECT fldName, fldKodSupplier FROM tblSprSupplier ORDER BY fldName", cSQL)
            daSQLSupp.Fill(ds, "tblSprSupplier")

            daSQLOwner = New SqlClient.SqlDataAdapter("SELECT fldName, fldKodFirm FROM tblSprFirm ORDER BY fldName", cSQL)
            daSQLOwner.Fill(ds, "tblOwner")

            daSQLTest = New SqlClient.SqlDataAdapter("SELECT top 1 fldKodLicense FROM tblLicense ", cSQL)
            daSQLTest.SelectCommand.Parameters.AddWithValue("@fldDateLicense", Today)
            daSQLTest.SelectCommand.Parameters.AddWithValue("@fldDateLicense1", Today)
        End If

        ' Combo item i and array slot i come from the same row, so SelectedIndex maps straight to
        ' a code. An empty table disables the combo instead of leaving it with no selection.
        If ds.Tables("tblTypeProgram").Rows.Count > 0 Then
            Dim dr As DataRow, i As Integer = 0
            For Each dr In ds.Tables("tblTypeProgram").Rows
                cmbType.Items.Add(Trim(dr.Item("fldName")))
                arrType(i) = dr.Item("fldKodTypeProgram")
                i += 1
            Next
            cmbType.SelectedIndex = 0
        Else
            cmbType.Enabled = False
        End If

        If ds.Tables("tblSprSupplier").Rows.Count > 0 Then
            Dim dr As DataRow, i As Integer = 0
            For Each dr In ds.Tables("tblSprSupplier").Rows
                cmbSupplier.Items.Add(Trim(dr.Item("fldName")))
                arrSupp(i) = dr.Item("fldKodSupplier")
                i += 1
            Next
            cmbSupplier.SelectedIndex = 0
        Else
            cmbSupplier.Enabled = False
        End If

        If ds.Tables("tblOwner").Rows.Count > 0 Then
            Dim dr As DataRow, i As Integer = 0
            For Each dr In ds.Tables("tblOwner").Rows
                cmbOwner.Items.Add(Trim(dr.Item("fldName")))
                arrOwner(i) = dr.Item("fldKodFirm")
                i += 1
            Next
            cmbOwner.SelectedIndex = 0
        Else
            cmbOwner.Enabled = False
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' EnablePeriod is cleared before and after the dialog, so only a True set during this call
        ' copies d_x1Per and d_x2Per into the pickers. Checking txt_d_x1 makes the new start date
        ' count as a bound.
        EnablePeriod = False
        Dim f As New frmPeriod
        f.ShowDialog(Me)
        f.Dispose()
        If EnablePeriod = True Then
            txt_d_x1.Value = d_x1Per
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub frmShowLicenseFilter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only the connection of the active back end was created, so each branch touches just its
        ' own object.
        If TypeOfVersion = "0" Then
            If c.State = ConnectionState.Open Then c.Close()
        End If

        If TypeOfVersion = "1" Then
            If cSQL.State = ConnectionState.Open Then cSQL.Close()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Rebuilds the owner combo from the rows cached in ds at load time, without querying
        ' again. Codes are rewritten from index 0 so they stay aligned with the new items.
        cmbOwner.Items.Clear()
        If ds.Tables("tblOwner").Rows.Count > 0 Then
            Dim dr As DataRow, i As Integer = 0
            For Each dr In ds.Tables("tblOwner").Rows
                cmbOwner.Items.Add(Trim(dr.Item("fldName")))
                arrOwner(i) = dr.Item("fldKodFirm")
                i += 1
            Next
            cmbOwner.SelectedIndex = 0
        Else
            cmbOwner.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If cmbSupplier.Items.Count > 0 Then
            ' Runs only when the combo has items; ShowSprX gets the table, key and name columns
            ' together with the combo and its parallel array.
            ShowSprX("tblSprSupplier", "fldKodSupplier", "fldName", Me, cmbSupplier, arrSupp)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        s_where = ""
        ' An unchecked start picker falls back to d_Def. The dates travel as short-date strings
        ' and are turned back into Date by CDate before binding.
        If txt_d_x1.Checked = True Then
            d_x1 = txt_d_x1.Value.ToShortDateString
        Else
            d_x1 = d_Def.ToShortDateString
        End If
        d_x2 = txt_d_x2.Value.ToShortDateString

        If checkType.Checked = True And cmbType.SelectedIndex >= 0 Then
            ' Doubling quotes keeps a code such as O'K inside the literal, where it becomes
            ' 'O''K'. Each checked filter adds one AND clause after the date range.
            s_where += " AND tblLicense.fldKodTypeProgram='" & Replace(arrType(cmbType.SelectedIndex), "'", "''") & "' "
        End If

        If checkSupp.Checked = True And cmbSupplier.SelectedIndex >= 0 Then
            s_where += " AND tblLicense.fldKodSupplier='" & Replace(arrSupp(cmbSupplier.SelectedIndex), "'", "''") & "' "
        End If

        If checkOwner.Checked = True And cmbOwner.SelectedIndex >= 0 Then
            s_where += " AND tblLicense.fldKodFirm1='" & Replace(arrOwner(cmbOwner.SelectedIndex), "'", "''") & "' "
        End If

        Try
            ' On the first apply tblTest does not exist yet, so the lookup returns Nothing and the
            ' exception is swallowed. Later, clearing stops old probe rows from making Rows.Count
            ' nonzero.
            ds.Tables("tblTest").Rows.Clear()
        Catch ex As Exception

        End Try
        If TypeOfVersion = "0" Then
            ' TOP 1 is enough because the code only needs to know whether any license matches.
            daTest.SelectCommand.CommandText = "SELECT top 1 fldKodLicense FROM tblLicense WHERE tblLicense.fldDateLicense >= ? AND tblLicense.fldDateLicense <= ? " & s_where
            daTest.SelectCommand.Parameters("fldDateLicense").Value = CDate(d_x1)
            daTest.SelectCommand.Parameters("fldDateLicense1").Value = CDate(d_x2)
            daTest.Fill(ds, "tblTest")
        End If

        If TypeOfVersion = "1" Then
            daSQLTest.SelectCommand.CommandText = "SELECT top 1 fldKodLicense FROM tblLicense WHERE tblLicense.fldDateLicense >= @fldDateLicense AND tblLicense.fldDateLicense <= @fldDateLicense1 " & s_where
            daSQLTest.SelectCommand.Parameters("@fldDateLicense").Value = CDate(d_x1)
            daSQLTest.SelectCommand.Parameters("@fldDateLicense1").Value = CDate(d_x2)
            daSQLTest.Fill(ds, "tblTest")
        End If

        ' With no match, OK still opens the list and closes this form, while Cancel keeps the
        ' filter open for another try. s_where, d_x1 and d_x2 stay set either way.
        If ds.Tables("tblTest").Rows.Count = 0 Then
            'сообщение
            If MsgBox(s3, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
                Dim f2 As New frmShowLicense
                f2.MdiParent = Owner
                f2.Show()
                Me.Close()
            End If
        Else
            Dim f As New frmShowLicense
            f.MdiParent = Owner
            f.Show()
            Me.Close()
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same pattern as the supplier button, applied to program types and arrType.
        If cmbType.Items.Count > 0 Then
            ShowSprX("tblTypeProgram", "fldKodTypeProgram", "fldName", Me, cmbType, arrType)
        End If
    End Sub
End Class
