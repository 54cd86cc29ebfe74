' Form for choosing a report period and saving it to the application's settings. On creation,
' init_comp loads the shared values PDatePeriod1, PDatePeriod2, PRadioValue and PQuantityDay into
' the date pickers, radio buttons and day counter. Each radio button's CheckedChanged handler
' fills txtD1 and txtD2 with its own range, and the fifth button switches to a range picked in
' frmPeriod through Button7. Button3 writes the controls back to the shared values and to
' SaveSetting, while Button4 closes without saving.
Option Strict Off
Option Explicit On 
Public Class frmSavePeriod
    Inherits parent

    Sub New()
        MyBase.New()
        'вызов метода Windows Form Designer 
        InitializeComponent()

        'add init code 
        init_comp()

    End Sub
    Private Sub init_comp()
        Dim x As String

        ' Saved dates are loaded first. Checking a radio button below raises its CheckedChanged
        ' handler whenever the state actually changes, and that handler may overwrite these dates.
        Set_RecDate(PDatePeriod1.Trim, txtD1)
        Set_RecDate(PDatePeriod2.Trim, txtD2)

        x = PRadioValue

        ' Any stored code other than "0" to "4" falls back to RadioButton2, the same button as
        ' "0".
        Select Case x
            Case "0"
                RadioButton2.Checked = True
            Case "1"
                RadioButton1.Checked = True
            Case "2"
                RadioButton4.Checked = True
            Case "3"
                RadioButton3.Checked = True
            Case "4"
                RadioButton5.Checked = True
            Case Else
                RadioButton2.Checked = True
        End Select

        txtDay.Value = PQuantityDay

        ' Applied explicitly so the pickers' enabled state matches even when RadioButton5's
        ' checked state did not change.
        test_per(RadioButton5.Checked)

    End Sub


    'UPGRADE_WARNING: Событие RadioButton2.CheckedChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub RadioButton2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then

            Set_RecDate(EmptyString, txtD1)
            Set_RecDate(DateAndTime.Today.ToShortDateString, txtD2)

        End If

    End Sub
    'UPGRADE_WARNING: Событие RadioButton1.CheckedChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub RadioButton1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then

            Set_RecDate(Today, txtD1)
            Set_RecDate(Today, txtD2)

        End If

    End Sub


    'UPGRADE_WARNING: Событие RadioButton4.CheckedChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub RadioButton4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton4.CheckedChanged
        Dim dat As Date

        If RadioButton4.Checked Then


            dat = DateAndTime.Today

            ' Start is today minus the counter, so a value of 7 on the 10th gives the 3rd.
            Set_RecDate(dat.AddDays(-txtDay.Value), txtD1)
            Set_RecDate(DateAndTime.Today, txtD2)

        End If

    End Sub
    'UPGRADE_WARNING: Событие RadioButton3.CheckedChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub RadioButton3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton3.CheckedChanged
        Dim dat As Date
        Dim dat2 As Date
        Dim dat3 As Date

        If RadioButton3.Checked Then


            ' Range runs from the first to the last day of the current month.
            dat = New Date(Today.Year, Today.Month, 1)
            Set_RecDate(dat.ToShortDateString, txtD1)
            dat = Today
            If dat.Month < 12 Then
                ' The day before the 1st of next month is the month's last day, so February in a
                ' leap year gives the 29th.
                dat2 = New Date(Today.Year, Today.Month + 1, 1).AddDays(-1)
                dat2 = New Date(Today.Year, Today.Month, dat2.Day)
                Set_RecDate(dat2.ToShortDateString, txtD2)
            Else
                ' December is handled apart because Month + 1 would be 13, which the Date
                ' constructor rejects. The 31 December of this year is built from the day before 1
                ' January next year.
                dat3 = New Date(Today.Year + 1, 1, 1).AddDays(-1)
                dat = New Date(Today.Year, Today.Month, dat3.Day)
                Set_RecDate(dat.ToShortDateString, txtD2)
            End If

        End If

    End Sub

    Private Sub Button7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button7.Click
        ' Cleared before the dialog so that only frmPeriod setting it again marks the dialog's
        ' d_x1Per and d_x2Per as valid.
        EnablePeriod = False

        Dim frm As New frmPeriod

        frm.ShowDialog(Me)
        frm.Dispose()

        If EnablePeriod Then

            txtD1.Value = d_x1Per
            txtD1.Checked = True
            txtD2.Value = d_x2Per
        End If

        ' Reset afterwards so the flag does not carry over to a later use.
        EnablePeriod = False

    End Sub

    Private Sub Button4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button4.Click

        ' Closes without saving anything.
        Close()

    End Sub

    Private Sub Button3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button3.Click

        ' If no button is checked, PRadioValue keeps its previous value.
        If RadioButton2.Checked Then PRadioValue = "0"
        If RadioButton1.Checked Then PRadioValue = "1"
        If RadioButton4.Checked Then PRadioValue = "2"
        If RadioButton3.Checked Then PRadioValue = "3"
        If RadioButton5.Checked Then PRadioValue = "4"

        PDatePeriod1 = Add_RecDate(txtD1)

        ' An empty start is stored as one space, and the Trim in init_comp removes it again on the
        ' next load.
        If PDatePeriod1 = "" Then PDatePeriod1 = " "

        PDatePeriod2 = Add_RecDate(txtD2)
        SaveSetting(MyName, MySection, name165, PDatePeriod2)
        SaveSetting(MyName, MySection, name164, PDatePeriod1)
        SaveSetting(MyName, MySection, name163, PRadioValue)

        ' The counter is saved whichever mode is chosen, so it persists for the next time
        ' RadioButton4 is used.
        PQuantityDay = txtDay.Value

        SaveSetting(MyName, MySection, name166, CStr(PQuantityDay))

        Close()

    End Sub

    'UPGRADE_WARNING: Событие txtDay.ValueChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub txtDay_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDay.ValueChanged

        Dim dat As Date

        ' Keeps the "last N days" range in step with the counter while that mode is selected.
        If RadioButton4.Checked Then

            dat = DateAndTime.Today

            Set_RecDate(dat.AddDays(-txtDay.Value), txtD1)
            Set_RecDate(DateAndTime.Today, txtD2)

        End If

    End Sub

    'UPGRADE_WARNING: Событие RadioButton5.CheckedChanged может запускаться при инициализации формы. Подробнее: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub RadioButton5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton5.CheckedChanged
        ' Also runs when RadioButton5 is unchecked, which re-enables manual date entry.
        test_per(RadioButton5.Checked)
    End Sub

    Private Sub test_per(ByVal x As Boolean)
        ' In RadioButton5 mode the dates can only come from frmPeriod, so the pickers are disabled
        ' and Button7 is enabled.
        txtD1.Enabled = Not x
        txtD2.Enabled = Not x
        Button7.Enabled = x
    End Sub

End Class
