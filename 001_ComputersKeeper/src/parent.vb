' A base form that keeps each form's window state, position and size in application settings and
' applies a colored, optionally animated gradient theme. On load it registers MDI children in the
' window menu and restores the saved window state; then, for forms left in normal state, it
' restores the saved bounds. On closing it removes the menu entry and writes the same settings
' back under keys built from the form's Name. When the theme has a fill code, a Paint handler
' draws the gradient, and an optional timer refreshes the form so that each paint steps the
' gradient angle.
Imports System.Drawing.Drawing2D

Public Class parent

#Region "Declare"
    ''' <summary>
    ''' Created only when Form_EnableAnimation is set at load, and released in parent_Disposed.
    ''' </summary>
    Private form_timer As Timer
    Private b As Boolean = False
    ''' <summary>
    ''' Holds the window-menu entry added at load so that parent_closing removes that same entry.
    ''' </summary>
    Private tt As MW = Nothing
    ''' <summary>
    ''' Gradient angle in degrees for the animated fill, advanced once per paint in parent_PaintSub.
    ''' </summary>
    Dim Timercount As Integer
#End Region

#Region "Initialize Form"
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()
    End Sub

    Private Sub init_comp()

    End Sub
    Private Sub add_mclick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Test As MW = CType(sender, MW)
        Test.f.Select()
    End Sub
    Private Sub parent_load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Add to Windows List
        If Not Me.MdiParent Is Nothing Then
            Dim test As New MW
            test.Text = Me.Text
            test.f = Me
            tt = test
            AddHandler test.Click, AddressOf add_mclick
            WItem.MenuItems.Add(test)
        End If
        'Set Windows State
        Dim MName As String
        ' MDI children are keyed as "mdi" and skip the state restore, so only top-level forms keep
        ' a saved window state. Stored codes are "0" maximized, "1" minimized and "2" normal; an
        ' empty or unknown value leaves the designer's state.
        If Not Me.MdiParent Is Nothing Then
            MName = "mdi"
        Else
            MName = Me.Name
        End If

        If Not MName = "mdi" Then
            Dim s As String = GetSetting(MyName, MySectionP, MName, "")

            If s <> "" Then
                Select Case s
                    Case "0"
                        Me.WindowState = FormWindowState.Maximized
                    Case "1"
                        Me.WindowState = FormWindowState.Minimized
                    Case "2"
                        Me.WindowState = FormWindowState.Normal
                End Select
            End If

        End If

        If P_Win Then
            'Set save and load window property
            Dim Name As String
            Name = Me.Name
            ' The listed dialog names never restore saved bounds.
            Select Case Name
                Case "frmseledialog"
                Case "frmcalendar"
                Case "frmperiod"
                Case "frmseekvalue"
                Case "frmpict"
                Case "frmp"
                Case Else
                    ' This check runs after the state restore, so a form restored as maximized or
                    ' minimized, or one with an Owner, keeps its default bounds.
                    If Not Me.WindowState = FormWindowState.Maximized And Not Me.WindowState = FormWindowState.Minimized And Me.Owner Is Nothing Then

                        Dim X As Integer = getSet(MyName, MySectionP, Name + "lx")
                        Dim Y As Integer = getSet(MyName, MySectionP, Name + "ly")

                        ' Each pair is applied only when both values are zero or more; a negative
                        ' value in either one skips that pair.
                        If X >= 0 And Y >= 0 Then
                            Me.Location = New Point(X, Y)
                        End If

                        Dim W As Integer = getSet(MyName, MySectionP, Name + "sw")
                        Dim H As Integer = getSet(MyName, MySectionP, Name + "sh")

                        If W >= 0 And H >= 0 Then
                            Me.Size = New Size(W, H)
                        End If
                    End If
            End Select
        End If

        'Sheme
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

        If Not Me.ContextMenu Is Nothing Then
            If Context_EnableSheme = True Then
                fill_Item(Me.ContextMenu, Nothing)
            End If
        End If

        If Form_EnableSheme Then
            Me.BackColor = Form_BackColor
            Me.ForeColor = Form_ForeColor
            Me.Opacity = Form_Opacity
            Me.Font = Form_Font

            ' The Paint handler is attached only when a fill code is set, so forms without one
            ' never run parent_PaintSub.
            If Not Form_TypeFill = "" Then
                AddHandler Me.Paint, AddressOf parent_PaintSub
            End If
        End If


        If Form_EnableAnimation Then
            ' Each tick refreshes the whole form, which repaints it and steps the gradient angle;
            ' the interval is Form_AnimationSpeed in milliseconds.
            form_timer = New Timer()
            form_timer.Enabled = True
            form_timer.Interval = Form_AnimationSpeed
            AddHandler form_timer.Tick, AddressOf Form_TimerTick
        End If

        SetMagazine(SEnterForm, Text, "")
        add_Event(Me)
    End Sub
    Private Sub Form_TimerTick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Refresh()
    End Sub
    Private Sub parent_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        ' Stopping and unhooking the timer here keeps ticks from calling Refresh on a disposed
        ' form.
        If form_timer IsNot Nothing Then
            form_timer.Stop()
            RemoveHandler form_timer.Tick, AddressOf Form_TimerTick
            form_timer.Dispose()
            form_timer = Nothing
        End If
    End Sub
    Private Sub parent_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not Me.MdiParent Is Nothing Then
            ' Under Application.Exit (after an error) the entry can be out of the list already;
            ' Mono's Remove of an entry not in the list throws.
            If tt IsNot Nothing AndAlso WItem.MenuItems.Contains(tt) Then
                WItem.MenuItems.Remove(tt)
            End If
        End If

        Dim MName As String
        If Not Me.MdiParent Is Nothing Then
            MName = "mdi"
        Else
            MName = Me.Name
        End If

        If Not MName = "mdi" Then
            Dim ss As String

            ' Writes the same codes that parent_load reads back, so a form closed maximized
            ' reopens maximized.
            Select Case Me.WindowState
                Case FormWindowState.Maximized
                    ss = "0"
                Case FormWindowState.Minimized
                    ss = "1"
                Case FormWindowState.Normal
                    ss = "2"
                Case Else
                    ss = ""
            End Select

            SaveSetting(MyName, MySectionP, MName, ss)
        End If


        If P_Win Then
            ' Bounds are saved only from normal state with no Owner, so closing while maximized
            ' keeps the last normal bounds in the settings. Unlike loading, no form names are
            ' excluded here.
            If Not Me.WindowState = FormWindowState.Maximized And Not Me.WindowState = FormWindowState.Minimized And Me.Owner Is Nothing Then


                Dim ss As String

                ss = Me.Name

                SaveSetting(MyName, MySectionP, ss + "lx", Me.Location.X.ToString)
                SaveSetting(MyName, MySectionP, ss + "ly", Me.Location.Y.ToString)
                SaveSetting(MyName, MySectionP, ss + "sw", Me.Size.Width.ToString)
                SaveSetting(MyName, MySectionP, ss + "sh", Me.Size.Height.ToString)

            End If
        End If

        SetMagazine(SExitForm, Text, "")
    End Sub

#End Region

    Private Sub parent_PaintSub(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim Test As Form = CType(sender, Form)

        ' Checked again at each paint, because the handler stays attached after load while these
        ' theme values are read fresh.
        If Form_EnableSheme AndAlso Not Form_TypeFill = "" Then
            Dim FillRectangle As LinearGradientBrush
            Dim drMode As LinearGradientMode
            drMode = CType(IIf(Form_TypeFill = "1", LinearGradientMode.Vertical, IIf(Form_TypeFill = "2", LinearGradientMode.Horizontal, IIf(Form_TypeFill = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
            If Not Form_EnableAnimation Then
                ' The brush and the fill use the form's outer Size rather than its client area.
                FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, Me.Size.Width, Me.Size.Height), Form_Color1, Form_Color2, drMode)
            Else
                ' With animation on, the fill code's direction is ignored and Timercount is the
                ' angle in degrees.
                FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, Me.Size.Width, Me.Size.Height), Form_Color1, Form_Color2, Timercount)
            End If
            e.Graphics.FillRectangle(FillRectangle, New RectangleF(0, 0, Me.Size.Width, Me.Size.Height))
            FillRectangle.Dispose()

        End If

        ' Steps one degree per paint but jumps over 90, 180 and 270: from 89 the step gives 90,
        ' which is bumped to 91. At 359 the next step reaches 360 and wraps to 1, so 0 appears
        ' only before the first paint.
        Timercount = Timercount + 1
        If Timercount = 90 Or Timercount = 180 Or Timercount = 270 Then
            Timercount = Timercount + 1
        End If
        If Timercount > 359 Then
            Timercount = 1
        End If
    End Sub
    Private Sub parent_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Repainting on every resize redraws the gradient over the new size, since the brush is
        ' built from the current Size at each paint.
        Me.Refresh()
    End Sub
End Class
