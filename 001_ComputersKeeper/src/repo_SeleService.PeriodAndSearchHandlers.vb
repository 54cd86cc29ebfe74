' Handles this form's controls for picking a date period, searching the filter combo boxes,
' opening a help page and reacting to date changes. The period button opens frmPeriod modally and
' copies d_x1Per and d_x2Per into the two date pickers only if EnablePeriod is True after the
' dialog closes. Each numbered btn hands its own combo box to cmbSeek. A change to either date
' reruns init_prog with This_Depot raised for that call.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class repo_SeleService
    Inherits Computers_Keeper.parent

    Private Sub Button4_Click(
        ByVal sender As System.Object,
        ByVal e As EventArgs) Handles Button4.Click

        ' Cleared before the dialog opens, so only a True set while frmPeriod is showing makes the
        ' dates apply.
        EnablePeriod = False
        Dim f As New frmPeriod

        f.ShowDialog(Me)
        f.Dispose()
        If EnablePeriod Then
            ' Each assignment that changes a picker raises its ValueChanged handler below, so
            ' init_prog may run more than once here.
            t_dx1.Value = d_x1Per
            t_dx1.Checked = True
            t_dx2.Value = d_x2Per
        End If
        ' Reset so the flag is False once this handler returns, whatever the dialog did.
        EnablePeriod = False


    End Sub


    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn1.Click

        ' The combo box itself is passed, not its text or selection.
        cmbSeek(Me.cmb_firm)
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn2.Click

        cmbSeek(Me.cmb_shop)
    End Sub


    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn3.Click

        cmbSeek(Me.cmb_site)
    End Sub


    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn4.Click

        cmbSeek(Me.cmb_place)
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn5.Click

        cmbSeek(Me.cmb_people)


    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn6.Click

        cmbSeek(Me.cmb_depot)
    End Sub


    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn7.Click

        cmbSeek(Me.cmb_supplier)
    End Sub


    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn8.Click

        cmbSeek(Me.cmb_type)
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn9.Click

        cmbSeek(Me.cmb_device)
    End Sub


    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn10.Click

        cmbSeek(Me.cmb_Operator)
    End Sub


    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btn11.Click

        cmbSeek(Me.cmb_service)

    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As EventArgs) _
        Handles Button13.Click
        show_html(instr_fileRep4)

    End Sub



    Private Sub t_dx1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) _
        Handles t_dx1.ValueChanged
        ' This_Depot stays True only while init_prog runs from this handler and is then set to
        ' False, not restored to any earlier value.
        This_Depot = True
        init_prog()
        This_Depot = False
    End Sub

    Private Sub t_dx2_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) _
        Handles t_dx2.ValueChanged
        This_Depot = True
        init_prog()
        This_Depot = False
    End Sub

End Class
