Public Class frmLine
    Inherits parent

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Данный вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()
        ' Runs after InitializeComponent so it overrides the designer caption.
        init_comp()
        'Добавьте код инициализации после вызова InitializeComponent

    End Sub

#End Region


    Private Sub init_comp()
        ' Only Lang "2" switches to English.
        If Lang = "2" Then
            Me.Text = "Wait, there is a data processing"
        End If

    End Sub
End Class
