Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class parent_repo

    Private Sub parent_repo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' UserPaint with AllPaintingInWmPaint and DoubleBuffer makes the form paint off-screen
        ' during WM_PAINT, which reduces flicker.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

        ' fill_Item is reached only when a context menu is attached and Context_EnableSheme is
        ' set.
        If Not Me.ContextMenu Is Nothing Then
            If Context_EnableSheme Then
                fill_Item(Me.ContextMenu, Nothing)
            End If
        End If
        If P_Win Then
            Dim sk As String = Me.Name
            ' Bounds are restored only in the normal window state. Keys are the form name plus a
            ' suffix, so a form named Main reads MainLX, MainLY, MainSW and MainSH.
            If Not Me.WindowState = Windows.Forms.FormWindowState.Maximized And Not Me.WindowState = Windows.Forms.FormWindowState.Minimized Then
                Dim X As Integer = getSet(MyName, MySection, sk & "LX")
                Dim Y As Integer = getSet(MyName, MySection, sk & "LY")
                ' A negative coordinate, such as X = -5, skips restoring the location entirely.
                ' Size is checked separately below.
                If X >= 0 And Y >= 0 Then Me.Location = New Point(X, Y)
                Dim W As Integer = getSet(MyName, MySection, sk & "SW")
                Dim H As Integer = getSet(MyName, MySection, sk & "SH")
                If W >= 0 And H >= 0 Then Me.Size = New Size(W, H)
            End If
        End If

        add_Event(Me)
    End Sub

    Private Sub parent_repo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If P_Win Then
            Dim sk As String = Me.Name
            ' Saving only in the normal state keeps the stored values as the normal bounds that
            ' the Load handler reads back.
            If Not Me.WindowState = Windows.Forms.FormWindowState.Maximized And Not Me.WindowState = Windows.Forms.FormWindowState.Minimized Then
                SaveSetting(MyName, MySection, sk & "LX", Me.Location.X.ToString)
                SaveSetting(MyName, MySection, sk & "LY", Me.Location.Y.ToString)
                SaveSetting(MyName, MySection, sk & "SW", Me.Size.Width.ToString)
                SaveSetting(MyName, MySection, sk & "SH", Me.Size.Height.ToString)
            End If
        End If
    End Sub

End Class
