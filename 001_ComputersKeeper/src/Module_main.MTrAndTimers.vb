' Shows records as tree nodes and animates gradient colours on labels and buttons. MTr is a tree
' node that reads the fields of a DataRow into its own strings, according to which of its codes is
' set, and then builds its display text from module-wide switches. TimerX and TimerXB are timers
' bound to one control each: every tick repaints the control, and their Paint handlers draw a
' gradient using module-level Label_* or Button_* settings. Colour swapping and the rotating angle
' advance on every paint, not on every tick. LabelX is a double-buffered label that carries its
' own copy of those settings and a timer that refreshes it.
Imports System.Drawing.Drawing2D

Partial Module Module_main
    ''' <summary>
    ''' A tree node for one record: a firm, shop, site, person, place or depot. Which Kod* fields
    ''' are set decides which columns are read and how the node is labelled.
    ''' </summary>
    Public Class MTr
        Inherits TreeNode
        ''' <summary>
        ''' "xxx" marks a code as unset. Every branch in SetString and SetTxt tests against this
        ''' exact value, so an empty string counts as a set code.
        ''' </summary>
        Public KodFirm As String = "xxx"
        Public KodShop As String = "xxx"
        Public KodSite As String = "xxx"
        Public KodDepot As String = "xxx"
        Public KodPeople As String = "xxx"
        Public KodPlace As String = "xxx"
        Public SNameP As String = ""
        Public SNetNameP As String = ""
        Public SAdrP As String = ""
        Public SHar As String = ""

        Public SPhoneP As String = ""
        Public SEmailP As String = ""
        Public SFio As String = ""
        Public STn As String = ""
        Public SAdrS As String = ""
        Public SNetNameS As String = ""
        Public SPhoneS As String = ""
        Public SDol As String = ""
        Public SEmailS As String = ""
        Public SSot As String = ""
        Public SAdr As String = ""
        Public SUadr As String = ""
        Public SPhone As String = ""
        Public SEMail As String = ""
        Public SBoss As String = ""
        Public SFax As String = ""
        Public SName As String = ""
        ''' <summary>
        ''' Separator placed before each optional field in SetTxt, so a name with two enabled fields
        ''' reads "Name, A, B".
        ''' </summary>
        Public SAddTx As String = ", "
        Public SKodFirm As String = "xxx"
        Public SKodShop As String = "xxx"
        Public SKodSite As String = "xxx"
        Public SNameD As String = ""
        Public SAdrD As String = ""
        Public User As String = ""
        Public SetDel As Boolean = False
        ''' <summary>
        ''' Set the Kod* fields before calling this, because they choose which columns are read.
        ''' Columns for a kind whose code is unset are never touched, so those fields keep their
        ''' previous values.
        ''' </summary>
        Public Sub SetString(ByRef dr As DataRow)
            User = loadText(dr, "fldUser")
            ' Firm, shop and site rows share one column set: address, legal address, phone,
            ' e-mail, boss code and fax.
            If KodFirm <> "xxx" Or KodShop <> "xxx" Or KodSite <> "xxx" Then
                SAdr = loadText(dr, "fldAdr")
                SUadr = loadText(dr, "fldUAdr")
                SPhone = loadText(dr, "fldPhone")
                SEMail = loadText(dr, "fldEmail")
                SBoss = loadText(dr, "fldKodBoss")
                SFax = loadText(dr, "fldFax")
                ' A site row supplies its name in fldNameSite, while firms and shops use fldName.
                If KodSite = "xxx" Then
                    SName = loadText(dr, "fldName")
                Else
                    SName = loadText(dr, "fldNameSite")
                End If
            End If
            ' Person columns go into separate fields (SAdrS, SPhoneS and so on), so a node with
            ' several codes set keeps both address sets.
            If KodPeople <> "xxx" Then
                SFio = loadText(dr, "fldFio")
                STn = loadText(dr, "fldTn")
                SAdrS = loadText(dr, "fldAdr")
                SNetNameS = loadText(dr, "fldNetName")
                SPhoneS = loadText(dr, "fldPhone")
                SDol = loadText(dr, "fldDol")
                SEmailS = loadText(dr, "fldEMailS")
                SSot = loadText(dr, "fldSot")
            End If
            ' Places read fldName and fldAdr as well, but store them in SNameP and SAdrP, leaving
            ' SName and SAdr for firm, shop and site data.
            If KodPlace <> "xxx" Then
                SNameP = loadText(dr, "fldName")
                SNetNameP = loadText(dr, "fldNetName")
                SAdrP = loadText(dr, "fldAdr")
                SPhoneP = loadText(dr, "fldPhoneP")
                SHar = loadText(dr, "fldHar")
                SEmailP = loadText(dr, "fldEMailP")
            End If
            ' People and places record the firm, shop and site codes of their owner, taken from
            ' the same row.
            If KodPlace <> "xxx" Or KodPeople <> "xxx" Then
                SKodFirm = loadText(dr, "fldKodFirm")
                SKodShop = loadText(dr, "fldKodShop")
                SKodSite = loadText(dr, "fldKodSite")
            End If
            ' Depots keep only a name and an address.
            If KodDepot <> "xxx" Then
                SNameD = loadText(dr, "fldName")
                SAdrD = loadText(dr, "fldAdr")
            End If
            ' Rebuilds Text right away, so the node shows the freshly loaded values.
            SetTxt()
        End Sub
        ''' <summary>
        ''' Builds Text from the loaded strings. For each kind whose code is set, it appends that
        ''' kind's name, then each field whose module-level E* switch is True, each after SAddTx.
        ''' Example: KodFirm set, EFirmAdr and EFirmPhone True, others False gives "Name, Adr,
        ''' Phone". Call it again after the switches change to refresh the text.
        ''' </summary>
        Public Sub SetTxt()
            Dim txt As String = ""
            If KodFirm <> "xxx" Then
                txt = txt & SName
                If EFirmAdr = True Then
                    txt = txt & SAddTx & SAdr
                End If
                If EFirmUAdr = True Then
                    txt = txt & SAddTx & SUadr
                End If
                If EFirmPhone = True Then
                    txt = txt & SAddTx & SPhone
                End If
                If EFirmFax = True Then
                    txt = txt & SAddTx & SFax
                End If
                If EFirmEMail = True Then
                    txt = txt & SAddTx & SEMail
                End If
                If EFirmBoss = True Then
                    txt = txt & SAddTx & SBoss
                End If
            End If
            ' Segments of different kinds are joined with no separator. With both KodFirm and
            ' KodShop set, SName appears twice, run together.
            If KodShop <> "xxx" Then
                txt = txt & SName
                If EShopAdr = True Then
                    txt = txt & SAddTx & SAdr
                End If
                If EShopUAdr = True Then
                    txt = txt & SAddTx & SUadr
                End If
                If EShopPhone = True Then
                    txt = txt & SAddTx & SPhone
                End If
                If EShopFax = True Then
                    txt = txt & SAddTx & SFax
                End If
                If EShopEMail = True Then
                    txt = txt & SAddTx & SEMail
                End If
                If EShopBoss = True Then
                    txt = txt & SAddTx & SBoss
                End If
            End If
            If KodSite <> "xxx" Then
                txt = txt & SName
                If ESiteAdr = True Then
                    txt = txt & SAddTx & SAdr
                End If
                If ESiteUAdr = True Then
                    txt = txt & SAddTx & SUadr
                End If
                If ESitePhone = True Then
                    txt = txt & SAddTx & SPhone
                End If
                If ESiteFax = True Then
                    txt = txt & SAddTx & SFax
                End If
                If ESiteEMail = True Then
                    txt = txt & SAddTx & SEMail
                End If
                If ESiteBoss = True Then
                    txt = txt & SAddTx & SBoss
                End If
            End If
            If KodPeople <> "xxx" Then
                txt = txt & SFio
                If EPeopleTn = True Then
                    txt = txt & SAddTx & STn
                End If
                If EPeopleDol = True Then
                    txt = txt & SAddTx & SDol
                End If
                If EPeopleAdr = True Then
                    txt = txt & SAddTx & SAdrS
                End If
                If EPeoplePhone = True Then
                    txt = txt & SAddTx & SPhoneS
                End If
                If EPeopleSot = True Then
                    txt = txt & SAddTx & SSot
                End If
                If EPeopleEmail = True Then
                    txt = txt & SAddTx & SEmailS
                End If
                If EPeopleNetName = True Then
                    txt = txt & SAddTx & SNetNameS
                End If
            End If
            If KodPlace <> "xxx" Then
                txt = txt & SNameP
                If EPlaceHar = True Then
                    txt = txt & SAddTx & SHar
                End If
                If EPlaceAdr = True Then
                    txt = txt & SAddTx & SAdrP
                End If
                If EPlaceNetName = True Then
                    txt = txt & SAddTx & SNetNameP
                End If
                If EPlacePhoneP = True Then
                    txt = txt & SAddTx & SPhoneP
                End If
                If EPlaceEmailP = True Then
                    txt = txt & SAddTx & SEmailP
                End If
            End If
            ' A depot always shows its address; no switch controls it.
            If KodDepot <> "xxx" Then
                txt = txt & SNameD
                txt = txt & SAddTx & SAdrD
            End If
            ' Assigning Text is what updates the node in its TreeView.
            Me.Text = txt
        End Sub
    End Class
    ''' <summary>
    ''' Timer that animates one Label. Each tick forces a repaint, and the Paint handler draws the
    ''' gradient background and text from the module-level Label_* settings. Start it with Enabled
    ''' or Start; the constructor only wires the handlers.
    ''' </summary>
    Public Class TimerX
        Inherits Timer
        Public Contrl As Control
        ''' <summary>
        ''' Toggled on each paint when foreground animation mode is "1", choosing which way round
        ''' the two fore colours go.
        ''' </summary>
        Private foreFlip As Boolean
        ''' <summary>
        ''' Angle in degrees for animation mode "2". It is shared by background and text and
        ''' advanced once per paint.
        ''' </summary>
        Private gradientAngle As Integer
        Private backFlip As Boolean
        ''' <summary>
        ''' Hooks Paint on the given control and Tick to its refresh. Handlers are never removed, so
        ''' the control keeps this painting for its lifetime.
        ''' </summary>
        Public Sub New(ByRef c As Control)
            Me.Contrl = c
            AddHandler c.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf p_Label)
            AddHandler Tick, AddressOf c_Refr
        End Sub

        ''' <summary>
        ''' Refresh invalidates the control and repaints it at once, which raises Paint and runs
        ''' p_Label.
        ''' </summary>
        Public Sub c_Refr(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Contrl.Refresh()
        End Sub
        ''' <summary>
        ''' The sender must be a Label, or DirectCast throws InvalidCastException. Both brushes span
        ''' the full client size, so a zero width or height makes the LinearGradientBrush
        ''' constructor throw.
        ''' </summary>
        Public Sub p_Label(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim control As Label = DirectCast(sender, Label)
            ' Mode "1" flips state on every paint, so the two colours swap ends each time. A
            ' repaint from any other cause, such as a resize, flips it too.
            If Label_BackColorAnimation = "1" Then
                If backFlip = True Then
                    backFlip = False
                Else
                    backFlip = True
                End If
            End If
            If Label_ForeColorAnimation = "1" Then
                If foreFlip = True Then
                    foreFlip = False
                Else
                    foreFlip = True
                End If
            End If
            Dim r As New RectangleF(0, 0, control.Size.Width, control.Size.Height)
            Dim b1, b2 As LinearGradientBrush
            Dim lgm1, lgm2 As LinearGradientMode

            ' Fill codes map "1" to Vertical, "2" to Horizontal and "3" to ForwardDiagonal; any
            ' other non-empty value gives BackwardDiagonal. An empty code means no background
            ' gradient.
            If Label_TypeFillBackColor <> "" Then
                lgm1 = IIf(Label_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(Label_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(Label_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal)))
                If Label_BackColorAnimation = "1" Then
                    If backFlip = True Then
                        b1 = New LinearGradientBrush(r, Label_BackColor1, Label_BackColor2, lgm1)
                    Else
                        b1 = New LinearGradientBrush(r, Label_BackColor2, Label_BackColor1, lgm1)
                    End If
                ElseIf Label_BackColorAnimation = "2" Then
                    ' Mode "2" ignores the fill direction and uses the rotating angle, so the
                    ' gradient turns by 11 degrees per repaint.
                    b1 = New LinearGradientBrush(r, Label_BackColor1, Label_BackColor2, gradientAngle)
                Else
                    b1 = New LinearGradientBrush(r, Label_BackColor1, Label_BackColor2, lgm1)
                End If
                e.Graphics.FillRectangle(b1, r)
                b1.Dispose()
            ElseIf Label_TypeFillForeColor <> "" Then
                ' There is no background gradient but the text will be redrawn, so the whole area
                ' is first filled with the label's own BackColor. A brush with the same colour at
                ' both ends paints a solid colour, and the filled rectangle covers the text
                ' already drawn, so the gradient text is not overlaid on it.
                lgm2 = LinearGradientMode.Vertical
                b2 = New LinearGradientBrush(r, control.BackColor, control.BackColor, lgm2)
                e.Graphics.FillRectangle(b2, r)
                b2.Dispose()
            End If

            ' The text is drawn at the top-left corner with a gradient brush. Mode codes match the
            ' background ones and use foreFlip instead of backFlip.
            If Label_TypeFillForeColor <> "" Then
                lgm2 = IIf(Label_TypeFillForeColor = "1", LinearGradientMode.Vertical, IIf(Label_TypeFillForeColor = "2", LinearGradientMode.Horizontal, IIf(Label_TypeFillForeColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal)))
                If Label_ForeColorAnimation = "1" Then
                    If foreFlip = True Then
                        b1 = New LinearGradientBrush(r, Label_ForeColor1, Label_ForeColor2, lgm2)
                    Else
                        b1 = New LinearGradientBrush(r, Label_ForeColor2, Label_ForeColor1, lgm2)
                    End If
                ElseIf Label_ForeColorAnimation = "2" Then
                    b1 = New LinearGradientBrush(r, Label_ForeColor1, Label_ForeColor2, gradientAngle)
                Else
                    b1 = New LinearGradientBrush(r, Label_ForeColor1, Label_ForeColor2, lgm2)
                End If
                e.Graphics.DrawString(control.Text, control.Font, b1, 0, 0)
                b1.Dispose()
            ElseIf Label_TypeFillBackColor <> "" Then
                ' The gradient fill above covered the label's original text, so it is drawn again
                ' in a solid ForeColor.
                lgm1 = LinearGradientMode.Vertical
                b2 = New LinearGradientBrush(r, control.ForeColor, control.ForeColor, lgm1)
                e.Graphics.DrawString(control.Text, control.Font, b2, 0, 0)
                b2.Dispose()
            End If
            ' The angle wraps to 1, not 0. From 352 the next value is 363, which becomes 1, so
            ' later steps are 12, 23 and so on.
            gradientAngle = gradientAngle + 11
            If gradientAngle > 359 Then gradientAngle = 1
        End Sub
    End Class
    ''' <summary>
    ''' Button version of TimerX: background animation only, read from the module-level Button_*
    ''' settings. The gradient is drawn inside a 2-pixel margin, and then the image and text are
    ''' drawn on top.
    ''' </summary>
    Public Class TimerXB
        Inherits Timer
        Public Contrl As Control
        Private backFlip As Boolean
        Private gradientAngle As Integer

        ''' <summary>
        ''' Same wiring as TimerX: Paint on the button and Tick to the refresh. Enable the timer to
        ''' start the animation.
        ''' </summary>
        Public Sub New(ByRef c As Control)
            Me.Contrl = c
            AddHandler c.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf p_Button)
            AddHandler Tick, AddressOf c_Refr
        End Sub

        Public Sub c_Refr(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Contrl.Refresh()
        End Sub
        Public Sub p_Button(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

            ' Only Button senders are accepted; any other type makes DirectCast throw.
            Dim control As Button = DirectCast(sender, Button)

            If Button_BackColorAnimation = "1" Then
                If backFlip = True Then
                    backFlip = False
                Else
                    backFlip = True
                End If
            End If


            ' With no fill code the button keeps its normal look, though the angle below still
            ' advances.
            If Button_TypeFillBackColor <> "" Then
                Dim lgm As LinearGradientMode = IIf(Button_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(Button_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(Button_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal)))

                Dim r As RectangleF
                Dim b As LinearGradientBrush

                If Button_BackColorAnimation = "1" Then
                    If backFlip = True Then
                        ' Every branch uses the same inset rectangle. For a 100x30 button it is
                        ' (2,2) with size 96x26, which leaves a 2-pixel border of the button's own
                        ' drawing. A button 4 pixels or smaller in either dimension gives a zero
                        ' or negative size, which the brush rejects.
                        r = New RectangleF(2, 2, (control.Size.Width - 4), (control.Size.Height - 4))
                        b = New LinearGradientBrush(r, Button_BackColor1, Button_BackColor2, lgm)
                    Else
                        r = New RectangleF(2, 2, (control.Size.Width - 4), (control.Size.Height - 4))
                        b = New LinearGradientBrush(r, Button_BackColor2, Button_BackColor1, lgm)
                    End If
                ElseIf Button_BackColorAnimation = "2" Then
                    r = New RectangleF(2, 2, (control.Size.Width - 4), (control.Size.Height - 4))
                    b = New LinearGradientBrush(r, Button_BackColor1, Button_BackColor2, gradientAngle)
                Else
                    r = New RectangleF(2, 2, (control.Size.Width - 4), (control.Size.Height - 4))
                    b = New LinearGradientBrush(r, Button_BackColor1, Button_BackColor2, lgm)
                End If
                e.Graphics.FillRectangle(b, New RectangleF(2, 2, (control.Size.Width - 4), (control.Size.Height - 4)))
                b.Dispose()
                ' An image is drawn at (2,2) at its own size, not aligned by the button's
                ' ImageAlign.
                If control.Image Is Nothing Then
                Else
                    e.Graphics.DrawImage(control.Image, New Point(2, 2))
                End If
                ' The text is redrawn centred over the full client area, since the gradient
                ' covered the original text.
                TextRenderer.DrawText(e.Graphics, control.Text, control.Font, control.ClientRectangle, control.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                b.Dispose()
            End If
            ' Same wrap as in TimerX: above 359 the angle returns to 1.
            gradientAngle = gradientAngle + 11
            If gradientAngle > 359 Then gradientAngle = 1
        End Sub
    End Class
    Partial Public Class LabelX
        Inherits Label
        ''' <summary>
        ''' Per-instance settings. Fill and animation codes use the same values as the module-level
        ''' Label_* strings: "" for none, "1" to "4" for direction, "1" for swap and "2" for rotate.
        ''' </summary>
        Public Label_BackColor As Color = Control.DefaultBackColor
        Public Label_ForeColor As Color = Control.DefaultForeColor
        Public Label_Font As Font = Control.DefaultFont
        Public Label_EnableSheme As Boolean = True

        Public Label_TypeFillBackColor As String = ""
        Public Label_BackColor1 As Color = Control.DefaultBackColor
        Public Label_BackColor2 As Color = Control.DefaultBackColor
        Public Label_BackColorAnimation As String = ""
        Public Label_BackColorSpeed As Integer = 100

        Public Label_TypeFillForeColor As String = ""
        Public Label_ForeColor1 As Color = Control.DefaultBackColor
        Public Label_ForeColor2 As Color = Control.DefaultBackColor
        Public Label_ForeColorAnimation As String = ""
        Public Label_ForeColorSpeed As Integer = 100

        ''' <summary>
        ''' Created disabled. Enable it to refresh the label at each interval.
        ''' </summary>
        Public TMR As Timer
        Private paintFlip1 As Boolean
        Private paintAngle As Integer
        Private paintFlip2 As Boolean

        ''' <summary>
        ''' UserPaint with AllPaintingInWmPaint and DoubleBuffer renders each paint off-screen and
        ''' shows it in one step, avoiding flicker from the frequent timer refreshes.
        ''' </summary>
        Public Sub New()
            Me.SetStyle(ControlStyles.UserPaint, True)
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            Me.SetStyle(ControlStyles.DoubleBuffer, True)
            TMR = New Timer
            TMR.Enabled = False
            ' Field initialisers have already run, so the interval is 100 ms here. Later changes
            ' to Label_BackColorSpeed do not reach TMR unless Interval is set again.
            TMR.Interval = Label_BackColorSpeed
            AddHandler TMR.Tick, AddressOf TMR_Label
            AddHandler Paint, AddressOf Label_Paint
        End Sub
        ''' <summary>
        ''' Refresh repaints the label at once, so every tick raises Paint on it.
        ''' </summary>
        Public Sub TMR_Label(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Refresh()
        End Sub
    End Class
End Module
