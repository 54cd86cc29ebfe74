Imports System.Threading

Public Class Form2

    Public Event Complete(ByVal a As Integer, ByVal kk1 As Integer)
    Public Thread1 As Thread
    Public Var1 As Integer = 0, Otm As Boolean = False, kk As Integer = 0
    Delegate Sub JHandler(ByVal v As Integer, ByVal kk1 As Integer)

    ''' <summary>
    ''' Runs on Thread1. Otm is checked on every pass, so cancelling ends the loop early, but
    ''' Complete is still raised.
    ''' </summary>
    Public Sub job()
        Dim c As Integer = 20 + Var1, kk1 As Integer = kk
        Dim i As Double, vc As Integer

        For i = 0 To 30000000
            vc = i * 1
            If Otm Then Exit For
        Next
        SyncLock Me
        End SyncLock
        RaiseEvent Complete(c, kk1)
    End Sub

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте код инициализации после вызова InitializeComponent
        init_comp()
    End Sub

    Private Sub init_comp()
        AddHandler Complete, AddressOf jobHandler
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        ' The text must convert to Integer, or the click throws. "5" yields 25.
        Var1 = t1.Text
        b1.Enabled = False
        kk = kk + 1
        Otm = False
        Me.ThreadStart()
    End Sub

    Protected Sub jobHandler(ByVal v As Integer, ByVal kk1 As Integer)
        ' Complete is raised on the worker thread, so the update is passed to the UI thread.
        Try
            Me.BeginInvoke(New JHandler(AddressOf J1Handler), New Object() {v, kk1})
        Catch ex As ObjectDisposedException
            ' The form was closed while the worker was running; nothing to update.
        Catch ex As InvalidOperationException
            ' The form's handle is gone; nothing to update.
        End Try
    End Sub

    Sub ThreadStart()
        Thread1 = New Threading.Thread(AddressOf Me.job) 'AddressOf Job вместо Job()
        Thread1.Start()
    End Sub

    Sub J1Handler(ByVal v As Integer, ByVal kk1 As Integer)
        ' A result from an older run that finishes after a newer click is dropped.
        If kk1 = kk Then
            l1.Text = v.ToString
            b1.Enabled = True
        End If
    End Sub

    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        Otm = True
    End Sub

End Class
