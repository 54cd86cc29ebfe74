' Custom Paint handlers for labels and buttons draw gradient backgrounds and text from
' module-level style settings such as Label_TypeFillBackColor and Button_BackColor1, and a loader
' reads a colour-scheme file. For each type of fill, "1" selects a vertical gradient, "2"
' horizontal, "3" forward diagonal, and any other non-empty value backward diagonal. Animation
' setting "1" swaps the two colours on every paint, while "2" rotates the gradient by an angle
' that grows with each paint. The loader hands every line of the scheme file to case_select and
' then, when asked, repaints the controls it was given.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Path
Imports System.IO.Directory
Imports Microsoft.Win32
Imports System.Windows.Forms.TreeNode
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.DirectoryServices

Partial Module Module_main
    '*************************************************************************
    '*************************************************************************
    '*************************************************************************

    Public Sub p_Label(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Static locals keep their values between paints and are shared by every label routed
        ' through this handler, so the angle and toggles advance once per paint of any such label.
        Static labelAngle As Integer
        Static labelBackToggle As Boolean
        Static labelForeToggle As Boolean
        Dim lbl As Label = CType(sender, Label)

        ' The toggle flips on every paint, so the two colours trade ends on each repaint; the
        ' effect only shows when the label is repainted repeatedly.
        If Label_BackColorAnimation = "1" Then
            If labelBackToggle Then
                labelBackToggle = False
            Else
                labelBackToggle = True
            End If
        End If
        If Label_ForeColorAnimation = "1" Then
            If labelForeToggle Then
                labelForeToggle = False
            Else
                labelForeToggle = True
            End If
        End If

        Dim backBrush As LinearGradientBrush
        Dim backMode As LinearGradientMode
        Dim plainBackBrush As LinearGradientBrush
        Dim plainBackMode As LinearGradientMode
        Dim foreBrush As LinearGradientBrush
        Dim foreMode As LinearGradientMode
        Dim plainForeBrush As LinearGradientBrush
        Dim plainForeMode As LinearGradientMode
        Dim rect As RectangleF

        If Label_TypeFillBackColor <> "" Then
            ' Example: "2" gives Horizontal, while "7" or "x" falls through every test to
            ' BackwardDiagonal.
            backMode = CType(IIf(Label_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(Label_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(Label_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
            If Label_BackColorAnimation = "1" Then
                If labelBackToggle Then
                    ' The brush spans the whole label, so the label needs a non-zero width and
                    ' height, because LinearGradientBrush rejects an empty rectangle.
                    rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                    backBrush = New LinearGradientBrush(rect, Label_BackColor1, Label_BackColor2, backMode)
                Else
                    rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                    backBrush = New LinearGradientBrush(rect, Label_BackColor2, Label_BackColor1, backMode)
                End If
            ElseIf Label_BackColorAnimation = "2" Then
                rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                ' Here the current static angle is used as the gradient direction in degrees
                ' instead of the fixed mode, so the gradient turns by 11 degrees per paint.
                backBrush = New LinearGradientBrush(rect, Label_BackColor1, Label_BackColor2, CSng(labelAngle))
            Else
                rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                backBrush = New LinearGradientBrush(rect, Label_BackColor1, Label_BackColor2, backMode)
            End If
            rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
            e.Graphics.FillRectangle(backBrush, rect)
            backBrush.Dispose()
        ElseIf Label_TypeFillForeColor <> "" Then
            plainBackMode = LinearGradientMode.Vertical
            rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
            plainBackBrush = New LinearGradientBrush(rect, lbl.BackColor, lbl.BackColor, plainBackMode)
            rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
            e.Graphics.FillRectangle(plainBackBrush, rect)
            plainBackBrush.Dispose()
        End If

        ' If neither fill type is set, nothing is drawn here and the label keeps its normal
        ' appearance, but the angle below still advances.
        If Label_TypeFillForeColor <> "" Then
            foreMode = CType(IIf(Label_TypeFillForeColor = "1", LinearGradientMode.Vertical, IIf(Label_TypeFillForeColor = "2", LinearGradientMode.Horizontal, IIf(Label_TypeFillForeColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
            If Label_ForeColorAnimation = "1" Then
                If labelForeToggle Then
                    rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                    foreBrush = New LinearGradientBrush(rect, Label_ForeColor1, Label_ForeColor2, foreMode)
                Else
                    rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                    foreBrush = New LinearGradientBrush(rect, Label_ForeColor2, Label_ForeColor1, foreMode)
                End If
            ElseIf Label_ForeColorAnimation = "2" Then
                rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                foreBrush = New LinearGradientBrush(rect, Label_ForeColor1, Label_ForeColor2, CSng(labelAngle))
            Else
                rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
                foreBrush = New LinearGradientBrush(rect, Label_ForeColor1, Label_ForeColor2, foreMode)
            End If
            ' The text is drawn at the top-left corner, whatever the label's TextAlign is.
            e.Graphics.DrawString(lbl.Text, lbl.Font, foreBrush, 0, 0)
            foreBrush.Dispose()
        ElseIf Label_TypeFillBackColor <> "" Then
            plainForeMode = LinearGradientMode.Vertical
            rect = New RectangleF(0, 0, lbl.Size.Width, lbl.Size.Height)
            plainForeBrush = New LinearGradientBrush(rect, lbl.ForeColor, lbl.ForeColor, plainForeMode)
            e.Graphics.DrawString(lbl.Text, lbl.Font, plainForeBrush, 0, 0)
            plainForeBrush.Dispose()
        End If

        ' Starting from 0, the angle runs 0, 11, … 352; 363 exceeds 361 and resets to 1, so later
        ' cycles run 1 … 353.
        labelAngle = labelAngle + 11
        If labelAngle > 361 Then
            labelAngle = 1
        End If
    End Sub

    Public Sub p_Button(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' These statics persist across paints and are shared by all buttons using this handler, as
        ' in p_Label.
        Static buttonAngle As Integer
        Static buttonBackToggle As Boolean
        Dim btn As Button = CType(sender, Button)

        If Button_BackColorAnimation = "1" Then
            If buttonBackToggle Then
                buttonBackToggle = False
            Else
                buttonBackToggle = True
            End If
        End If

        ' Without a fill type the button is left to its own rendering, though the angle below
        ' still advances.
        If Button_TypeFillBackColor <> "" Then
            Dim backBrush As LinearGradientBrush
            Dim backMode As LinearGradientMode = CType(IIf(Button_TypeFillBackColor = "1", LinearGradientMode.Vertical, IIf(Button_TypeFillBackColor = "2", LinearGradientMode.Horizontal, IIf(Button_TypeFillBackColor = "3", LinearGradientMode.ForwardDiagonal, LinearGradientMode.BackwardDiagonal))), LinearGradientMode)
            Dim offset As Integer
            Dim rect As RectangleF

            If Button_BackColorAnimation = "1" Then
                If buttonBackToggle Then
                    ' The fill is inset by 2 pixels on each side to leave the button's edge
                    ' visible: a 100x40 button is filled over (2,2,96,36). A width or height of 4
                    ' or less gives an empty rectangle, which the brush constructor rejects.
                    rect = New RectangleF(2, 2, btn.Size.Width - 4, btn.Size.Height - 4)
                    backBrush = New LinearGradientBrush(rect, Button_BackColor1, Button_BackColor2, backMode)
                Else
                    rect = New RectangleF(2, 2, btn.Size.Width - 4, btn.Size.Height - 4)
                    backBrush = New LinearGradientBrush(rect, Button_BackColor2, Button_BackColor1, backMode)
                End If
            ElseIf Button_BackColorAnimation = "2" Then
                rect = New RectangleF(2, 2, btn.Size.Width - 4, btn.Size.Height - 4)
                backBrush = New LinearGradientBrush(rect, Button_BackColor1, Button_BackColor2, CSng(buttonAngle))
            Else
                rect = New RectangleF(2, 2, btn.Size.Width - 4, btn.Size.Height - 4)
                backBrush = New LinearGradientBrush(rect, Button_BackColor1, Button_BackColor2, backMode)
            End If
            rect = New RectangleF(2, 2, btn.Size.Width - 4, btn.Size.Height - 4)
            e.Graphics.FillRectangle(backBrush, rect)
            backBrush.Dispose()
            ' The fill has covered the button image, so the image is drawn again. It is centred
            ' on each axis separately, so a 100x30 button with a 32x32 image draws it at (34,-1).
            If btn.Image Is Nothing Then
            Else
                offset = CInt(Math.Floor((btn.Size.Width - btn.Image.Size.Width) / 2))
                e.Graphics.DrawImage(btn.Image, New Point(offset, CInt(Math.Floor((btn.Size.Height - btn.Image.Size.Height) / 2))))
            End If
            ' The text is drawn after the image, centred in the client area in the button's
            ' ForeColor, so it lies on top of the image.
            TextRenderer.DrawText(e.Graphics, btn.Text, btn.Font, btn.ClientRectangle, btn.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            backBrush.Dispose()
        End If

        ' Unlike the label angle, this one resets to 0: 352 + 11 = 363 > 361 gives 0, so every
        ' cycle is 0 … 352.
        buttonAngle = buttonAngle + 11
        If buttonAngle > 361 Then
            buttonAngle = 0
        End If
    End Sub

    Public Sub open_FileColor(ByVal sn As String, ByVal tOpen As String, ByRef label1 As LabelX, ByRef button1 As ButtonX, ByRef FR As Form, ByRef TextBox1 As TextBox, ByRef GroupBox1 As GroupBox, ByRef ComboBox1 As ComboBox, ByRef TreeView1 As TreeView, ByRef ListView1 As ListView, ByRef LinkLabel1 As LinkLabel, ByRef RadioButton1 As RadioButton, ByRef CheckBox1 As CheckBox, ByRef List1 As CheckedListBox, ByRef Report1 As CrystalReportViewer, ByRef TabPage1 As TabPage, ByRef DataGrid1 As DataGrid)
        Try
            ' Any exception, from opening or reading the file, from case_select or from a refresh,
            ' goes to the single handler below.
            Dim fileInfo As New FileInfo(sn)
            Using reader As StreamReader = fileInfo.OpenText()
            ' Peek returns -1 only at the end of the stream, so every line, blank ones included,
            ' goes to case_select in file order with the same tOpen and controls.
            While reader.Peek() > -1
                case_select(reader.ReadLine(), tOpen, label1, button1, FR, TextBox1, GroupBox1, ComboBox1, TreeView1, ListView1, LinkLabel1, RadioButton1, CheckBox1, List1, Report1, TabPage1, DataGrid1)
            End While
            reader.Close()
            End Using
            ' The refreshes come after the whole file has been handled, so each control repaints
            ' once with the final settings instead of once per line.
            If tOpen = "1" Then
                label1.Refresh()
                button1.Refresh()
                FR.Refresh()
                TextBox1.Refresh()
                GroupBox1.Refresh()
                ComboBox1.Refresh()
                TreeView1.Refresh()
                ListView1.Refresh()
                LinkLabel1.Refresh()
                RadioButton1.Refresh()
                CheckBox1.Refresh()
                List1.Refresh()
                CType(Report1, Control).Refresh()
                TabPage1.Refresh()
                DataGrid1.Refresh()
            End If
        Catch ex As Exception
            ' The error is reported with the file path and not rethrown, so the caller continues
            ' as if the call had returned normally.
            MsgBox("Произошла ошибка при открытии" & vbCr & "файла цветовой схемы: " & sn & ".", MsgBoxStyle.Exclamation, "Внимание ...")
        End Try
    End Sub
End Module
