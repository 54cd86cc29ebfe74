' Collects a search value and two check-box flags into shared variables. init_comp clears
' pEnableSeekValue, so it becomes True only when the button accepts non-blank text, and closing
' the form any other way leaves it False.
Option Strict Off
Option Explicit On 
Partial Public Class frmSeekValue

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#Region "Инициализация"

    Private Sub init_comp()
        pEnableSeekValue = False
        PSeekValue = ""
        CheckToch.Checked = False
    End Sub

#End Region

#Region "Обработка"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Whitespace-only input counts as empty, and the form stays open.
        If TextBox1.Text.Trim <> "" Then
            PSeekValue = TextBox1.Text.Trim
            PCheckToch = CheckToch.Checked
            PCheckPerv = CheckPerv.Checked
            pEnableSeekValue = True
            Me.Close()
        Else
            MsgBox("Вы не ввели значение поля.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
#End Region

End Class
