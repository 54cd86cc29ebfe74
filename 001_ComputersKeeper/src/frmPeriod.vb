Option Strict Off
Option Explicit On 
''' <summary>
''' Period dialog. Callers clear EnablePeriod, show it and copy d_x1Per and d_x2Per into their
''' own pickers only when EnablePeriod comes back True.
''' </summary>
Partial Public Class frmPeriod

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#Region "Инициализация"

    Private Sub init_comp()
        ' Closing without Ok leaves EnablePeriod False, so the caller keeps its dates.
        EnablePeriod = False
        If Lang = "2" Then
            Me.Text = "Choose a period"
            Label1.Text = "from"
            Label2.Text = "to"
            Button2.Text = "Cancel"
        End If
        ' The last chosen period is offered again; before the first choice both dates are today.
        If d_x1Per > DateTimePicker.MinimumDateTime And d_x2Per > DateTimePicker.MinimumDateTime Then
            txtD1.Value = d_x1Per
            txtD2.Value = d_x2Per
        Else
            txtD1.Value = Today
            txtD2.Value = Today
        End If
    End Sub

#End Region

#Region "Обработка"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        d_x1Per = txtD1.Value.Date
        d_x2Per = txtD2.Value.Date
        EnablePeriod = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

#End Region

End Class
