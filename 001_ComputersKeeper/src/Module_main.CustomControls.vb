' Owner-drawn label and button controls paint gradient backgrounds (and, for the label, gradient
' text), and a list-view comparer sorts items by the text of one column. Each control's Paint
' handler reads its fill and animation settings on every paint, starts or stops its timer to
' match, and builds a fresh LinearGradientBrush. Timer ticks cause repaints, so the Paint handler
' itself advances the animation state. Animation mode "1" swaps the two colors on each paint. Mode
' "2" uses a counter, stepped by 11 per paint, as the gradient angle in degrees.
Imports System.Drawing.Drawing2D


Partial Module Module_main

#Region "Custome Label"
    Partial Public Class LabelX
        Inherits Label
#Region "Label Declare"
        'Label Sheme

        Dim Timercount As Integer
        ''' <summary>
        ''' Flipped on every paint while the back-color animation is "1"; it picks which of the two
        ''' back colors starts the gradient.
        ''' </summary>
        Dim colorReverse As Boolean
        ''' <summary>
        ''' The same alternation as colorReverse, but for the two fore colors while the fore-color
        ''' animation is "1".
        ''' </summary>
        Dim colorReverseForeColor As Boolean
#End Region


        ''' <summary>
        ''' Runs on each paint of the label. The timer runs while either animation setting is
        ''' non-empty, and its interval is re-read from Label_BackColorSpeed every time, so a new
        ''' speed takes effect on the next paint.
        ''' </summary>
        Public Sub Label_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim ctrl As LabelX = CType(sender, LabelX)
            ctrl.TMR.Interval = ctrl.Label_BackColorSpeed
            If Not ctrl.Label_BackColorAnimation = "" Or Not ctrl.Label_ForeColorAnimation = "" Then
                ctrl.TMR.Enabled = True
                ctrl.TMR.Start()
            Else
                ctrl.TMR.Enabled = False
                ctrl.TMR.Stop()
            End If
            ' Toggling happens before the brush is built, so consecutive paints alternate. The
            ' flag starts False, so the first paint sets it True and draws BackColor1 to
            ' BackColor2, and the next paint draws BackColor2 to BackColor1.
            If ctrl.Label_BackColorAnimation = "1" Then
                If colorReverse Then
                    colorReverse = False
                Else
                    colorReverse = True
                End If
            End If
            If ctrl.Label_ForeColorAnimation = "1" Then
                If colorReverseForeColor Then
                    colorReverseForeColor = False
                Else
                    colorReverseForeColor = True
                End If
            End If
            If ctrl.Label_TypeFillBackColor <> "" Then
                Dim FillRectangle As LinearGradientBrush
                Dim drMode As LinearGradientMode
                ' Codes "1", "2" and "3" map to vertical, horizontal and forward-diagonal; any
                ' other non-empty code falls through to backward-diagonal.
                drMode = CType(IIf(ctrl.Label_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(ctrl.Label_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(ctrl.Label_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
                If ctrl.Label_BackColorAnimation = "1" Then
                    If colorReverse Then
                        FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_BackColor1, ctrl.Label_BackColor2, drMode)
                    Else
                        FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_BackColor2, ctrl.Label_BackColor1, drMode)
                    End If
                ElseIf ctrl.Label_BackColorAnimation = "2" Then
                    ' Timercount widens to Single and is taken as the gradient angle in degrees,
                    ' so the gradient turns one step per paint and the fill-code direction is not
                    ' used.
                    FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_BackColor1, ctrl.Label_BackColor2, Timercount)
                Else
                    FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_BackColor1, ctrl.Label_BackColor2, drMode)
                End If
                e.Graphics.FillRectangle(FillRectangle, New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height))
                FillRectangle.Dispose()
            ElseIf Label_TypeFillForeColor <> "" Then
                Dim FillRectangle As LinearGradientBrush
                Dim drMode As LinearGradientMode = LinearGradientMode.Vertical

                ' With only a text gradient set, the background is filled in solid BackColor, as a
                ' gradient whose two stops are the same color.
                FillRectangle = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.BackColor, ctrl.BackColor, drMode)
                e.Graphics.FillRectangle(FillRectangle, New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height))
                FillRectangle.Dispose()
            End If
            If ctrl.Label_TypeFillForeColor <> "" Then
                Dim FillString As LinearGradientBrush
                Dim drMode As LinearGradientMode
                drMode = CType(IIf(ctrl.Label_TypeFillForeColor = "1", LinearGradientMode.Vertical, IIf(ctrl.Label_TypeFillForeColor = "2", LinearGradientMode.Horizontal, IIf(ctrl.Label_TypeFillForeColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
                If ctrl.Label_ForeColorAnimation = "1" Then
                    If colorReverseForeColor Then
                        FillString = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_ForeColor1, ctrl.Label_ForeColor2, drMode)
                    Else
                        FillString = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_ForeColor2, ctrl.Label_ForeColor1, drMode)
                    End If
                ElseIf ctrl.Label_ForeColorAnimation = "2" Then
                    FillString = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_ForeColor1, ctrl.Label_ForeColor2, Timercount)
                Else
                    FillString = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.Label_ForeColor1, ctrl.Label_ForeColor2, drMode)
                End If

                ' The brush spans the whole control, so the text's colors depend on where the
                ' glyphs sit in that rectangle. Text is drawn from the top-left corner with no
                ' alignment applied.
                e.Graphics.DrawString(ctrl.Text, ctrl.Font, FillString, 0, 0)
                FillString.Dispose()
            ElseIf ctrl.Label_TypeFillBackColor <> "" Then
                Dim FillString As LinearGradientBrush
                Dim drMode As LinearGradientMode = LinearGradientMode.Vertical
                ' When only the background is filled, the text is drawn again in plain ForeColor
                ' on top of the fill.
                FillString = New LinearGradientBrush(New RectangleF(0, 0, ctrl.Size.Width, ctrl.Size.Height), ctrl.ForeColor, ctrl.ForeColor, drMode)

                e.Graphics.DrawString(ctrl.Text, ctrl.Font, FillString, 0, 0)
                FillString.Dispose()
            End If

            ' The counter advances on every paint, not only on timer ticks, so extra repaints
            ' speed the rotation. With steps of 11 it runs 0, 11, … 352; then 363 exceeds 359 and
            ' resets to 1, giving 12, 23 and so on in the next cycle.
            Me.Timercount = Me.Timercount + 11
            If Me.Timercount > 359 Then
                Me.Timercount = 1
            End If
        End Sub
    End Class


#End Region

#Region "Custome Button"
    Partial Public Class ButtonX
        Inherits Button
        Public Shadows Button_BackColor As Drawing.Color = Control.DefaultBackColor
        Public Shadows Button_ForeColor As Drawing.Color = Control.DefaultForeColor
        Public Shadows Button_Font As Drawing.Font = Control.DefaultFont
        Public Button_EnableSheme As Boolean = True
        ''' <summary>
        ''' Fill code for the background. Empty means no gradient is drawn; "1" to "3" pick
        ''' vertical, horizontal or forward-diagonal, and any other value gives backward-diagonal.
        ''' </summary>
        Public Button_TypeFillBackColor As String = ""
        Public Button_BackColor1 As Color = Control.DefaultBackColor
        Public Button_BackColor2 As Color = Control.DefaultBackColor
        ''' <summary>
        ''' Empty stops the timer. "1" swaps the colors on each paint and "2" rotates the gradient
        ''' angle; any other non-empty value runs the timer with a fixed gradient.
        ''' </summary>
        Public Button_BackColorAnimation As String = ""
        ''' <summary>
        ''' Timer interval in milliseconds, copied into TMR at the start of every paint.
        ''' </summary>
        Public Button_BackColorSpeed As Integer = 100
        Public Button_FlatStyle As FlatStyle = FlatStyle.Standard

        Dim colorReverse As Boolean
        Dim Timercount As Integer
        Public TMR As Timer
        Public Sub New()
            MyBase.New()
            ' UserPaint together with AllPaintingInWmPaint and double buffering makes the paint,
            ' including Button_Paint, happen in one buffered pass, which keeps timer-driven
            ' repaints from flickering.
            Me.SetStyle(ControlStyles.UserPaint, True)
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            Me.SetStyle(ControlStyles.DoubleBuffer, True)

            TMR = New Timer
            TMR.Enabled = False
            ' This interval only lasts until the first paint, which replaces it with
            ' Button_BackColorSpeed.
            TMR.Interval = Label_BackColorSpeed
            AddHandler TMR.Tick, AddressOf TMR_Button
            AddHandler Me.Paint, AddressOf Button_Paint
        End Sub
        Public Sub TMR_Button(ByVal sender As Object, ByVal e As EventArgs)
            ' Refresh invalidates and repaints at once, so each tick runs Button_Paint and
            ' advances the animation.
            Me.Refresh()
        End Sub

        Public Sub Button_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

            Dim ctrl As ButtonX = CType(sender, ButtonX)

            ctrl.TMR.Interval = ctrl.Button_BackColorSpeed

            If ctrl.Button_BackColorAnimation <> "" Then
                ctrl.TMR.Enabled = True
                ctrl.TMR.Start()
            Else
                ctrl.TMR.Enabled = False
                ctrl.TMR.Stop()
            End If


            Dim ctrl2 As Button = CType(sender, Button)

            If Me.Button_BackColorAnimation = "1" Then
                If colorReverse Then
                    colorReverse = False
                Else
                    colorReverse = True
                End If
            End If

            If Me.Button_TypeFillBackColor <> "" Then
                Dim FillRectangle As LinearGradientBrush
                Dim drMode As LinearGradientMode
                drMode = CType(IIf(Me.Button_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(Me.Button_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(Me.Button_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)

                If Me.Button_BackColorAnimation = "1" Then
                    If colorReverse Then
                        ' The fill is inset 2 pixels on every side, leaving the outer edge as the
                        ' base button drew it; a 100 by 30 button is filled over (2, 2, 96, 26).
                        FillRectangle = New LinearGradientBrush(New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4), Me.Button_BackColor1, Me.Button_BackColor2, drMode)
                    Else
                        FillRectangle = New LinearGradientBrush(New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4), Me.Button_BackColor2, Me.Button_BackColor1, drMode)
                    End If
                ElseIf Me.Button_BackColorAnimation = "2" Then
                    FillRectangle = New LinearGradientBrush(New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4), Me.Button_BackColor1, Me.Button_BackColor2, Timercount)
                Else
                    FillRectangle = New LinearGradientBrush(New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4), Me.Button_BackColor1, Me.Button_BackColor2, drMode)
                End If
                e.Graphics.FillRectangle(FillRectangle, New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4))

                FillRectangle.Dispose()
                ' The fill covers any image the base button drew, so a set image is drawn again,
                ' stretched to the inset rectangle.
                If ctrl2.Image Is Nothing Then
                Else
                    e.Graphics.DrawImage(ctrl2.Image, New RectangleF(2.0, 2.0, ctrl2.Size.Width - 4, ctrl2.Size.Height - 4))
                End If
                ' The caption is covered as well, so it is drawn again in ForeColor.
                TextRenderer.DrawText(e.Graphics, ctrl2.Text, ctrl2.Font, ctrl2.ClientRectangle, ctrl2.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                FillRectangle.Dispose()

            End If

            ' Uses the same 11-degree step and wrap to 1 as the label, and advances on every
            ' paint.
            Timercount = Timercount + 11
            If Timercount > 359 Then
                Timercount = 1
            End If
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Sorts ListViewItems by the text of one sub-item column using String.Compare, which is
    ''' culture-sensitive and case-sensitive. The parameterless constructor sorts by column 0, the
    ''' item's own text.
    ''' </summary>
    Public Class MListViewItemComparer
        Implements IComparer
        Public col As Integer
        Public Sub New()
            col = 0
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Every compared item needs at least col + 1 sub-items, or the SubItems indexer
            ' throws. Both arguments must be ListViewItems for DirectCast to succeed.
            Return [String].Compare(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class

End Module
