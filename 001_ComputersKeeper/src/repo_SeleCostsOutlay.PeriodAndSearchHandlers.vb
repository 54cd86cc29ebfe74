' Event handlers that fill either of two date-range pairs from a modal period dialog, search two
' combo boxes, open a help HTML file and reload the payer list when the first date range changes.
' The dialog passes its result back through the shared EnablePeriod, d_x1Per and d_x2Per values.
Partial Public Class repo_SeleCostsOutlay
    Inherits Computers_Keeper.parent

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Cleared first so that the range is copied only if EnablePeriod is true after this dialog
        ' closes, not left over from an earlier dialog.
        EnablePeriod = False
        Dim frm As New frmPeriod
        frm.ShowDialog(Me)
        frm.Dispose()
        If EnablePeriod Then
            txt_d_x1.Value = d_x1Per
            ' Checked marks the start date as in use.
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        ' Cleared again so the flag doesn't carry over into later code.
        EnablePeriod = False
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Works like Button8_Click, but fills the _r date pair.
        EnablePeriod = False
        Dim frm As New frmPeriod
        frm.ShowDialog(Me)
        frm.Dispose()
        If EnablePeriod Then
            txt_d_x1_r.Value = d_x1Per
            txt_d_x1_r.Checked = True
            txt_d_x2_r.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        cmbSeek(cmbPayer)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        cmbSeek(cmbAdd)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep11)
    End Sub

    Private Sub txt_d_x1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_d_x1.ValueChanged
        ' Setting Value from Button8_Click can raise this handler, so init_Payer may run once for
        ' each end of the range that changes.
        init_Payer()
    End Sub

    Private Sub txt_d_x2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_d_x2.ValueChanged
        init_Payer()
    End Sub

End Class
