' Event handlers for the period and search controls. The period button opens frmPeriod modally and
' copies d_x1Per and d_x2Per into the date pickers only when EnablePeriod is True after the dialog
' closes. The six search buttons each pass one combo box to cmbSeek. Changes to CheckNull or to
' either date call init_Payer. EnablePeriod is cleared both before and after the dialog, so a
' leftover True never applies an old period.
Partial Public Class repo_SeleCosts
    Inherits Computers_Keeper.parent

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        EnablePeriod = False
        Dim form As New frmPeriod
        form.ShowDialog(Me)
        form.Dispose()
        If EnablePeriod = True Then
            ' Each Value assignment that changes a date raises ValueChanged, so applying a period
            ' can call init_Payer up to twice.
            d_x1.Value = d_x1Per
            d_x1.Checked = True
            d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        cmbSeek(cmb_Payer)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cmbSeek(cmb_firm)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cmbSeek(cmb_shop)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        cmbSeek(cmb_site)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        cmbSeek(cmb_depot)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        cmbSeek(cmb_Dop)
    End Sub

    Private Sub CheckNull_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckNull.CheckedChanged
        Call init_Payer()
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep10)
    End Sub

    Private Sub d_x1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_x1.ValueChanged
        Call init_Payer()
    End Sub

    Private Sub d_x2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_x2.ValueChanged
        Call init_Payer()
    End Sub
End Class
