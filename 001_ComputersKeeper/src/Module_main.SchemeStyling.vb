' Applies a configurable look to Windows Forms controls and owner-draws their context menus, and
' also holds small late-bound helpers for filling spreadsheet cells through the com.sun.star
' service manager. add_Event walks a control's children and picks a branch by each child's full
' type name. When the matching *_EnableSheme flag is set, it copies that branch's module-level
' colours, fonts and styles onto the child, and it recurses into group boxes, tab controls and tab
' pages. For context menus it calls fill_Item, which makes the items owner-drawn and hooks them to
' Draw_It and Mesu_It; those two read the Context_* settings each time an item is measured or
' painted. The cell helpers work apart from the styling code: MakePropertyValue builds a property
' struct, FileNameToURL turns a path into a file URL, and SetCellValue writes one cell.
Imports System.DirectoryServices
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Conversion

Imports System.Collections.Generic
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports Microsoft.Win32
Imports System.Net.Security
Imports System.Net.Sockets


Imports CrystalDecisions.CrystalReports.Engine

Partial Module Module_main



#Region "style"
    'Label
    'BUTTON
    'TEXT
    'GROUP
    'Tree
    'Grid
    'LIST
    'CMB
    'CKD
    'CHECK
    'RADIO
    'LINk
    'Tab
    'CONTEXT

#End Region

    ''' <summary>
    ''' Everything here is late-bound: each call creates a fresh service manager with CreateObject,
    ''' asks its bridge for an empty PropertyValue struct, and fills Name and Value through the
    ''' function's own return variable.
    ''' </summary>
    Public Function MakePropertyValue(ByVal name As String, ByVal value As Object) As Object
        Dim oServiceManager As Object
        oServiceManager = CreateObject("com.sun.star.ServiceManager")
        MakePropertyValue = oServiceManager.Bridge_GetStruct("com.sun.star.beans.PropertyValue")
        MakePropertyValue.Name = name
        MakePropertyValue.Value = value
    End Function
    Public Function FileNameToURL(ByVal fileName As String) As String
        If Not fileName.ToLower.StartsWith("file:///") Then
            fileName = fileName.Replace("\", "/")
            fileName = "file:///" & fileName
        End If
        Return fileName
    End Function
    ''' <summary>
    ''' The order of tests decides how a value is stored: a string that is both numeric and a date
    ''' is written as a number, because IsNumeric is checked first. Text is the fallback for
    ''' anything that is neither.
    ''' </summary>
    Public Sub SetCellValue(ByVal st As Object, ByVal x As String, ByVal y As String, ByVal valx As Object)

        ' A cell whose NumberFormat equals 100 always receives the text form of the value,
        ' whatever that value looks like. Each GetCellByPosition call fetches the cell again
        ' through late binding, with x and y passed as given.
        If st.GetCellByPosition(x, y).NumberFormat = 100 Then
            st.GetCellByPosition(x, y).string = valx.ToString
        Else
            If IsNumeric(valx) Then
                st.GetCellByPosition(x, y).value = valx
            ElseIf IsDate(valx) Then
                st.GetCellByPosition(x, y).value = CDate(valx)
            Else
                st.GetCellByPosition(x, y).string = valx.ToString
            End If
        End If

    End Sub

    ''' <summary>
    ''' The branch is chosen by comparing the child's full type name with s_Add joined to a class
    ''' name, so only exact types match; a control derived from Label or Button has another name and
    ''' gets no styling. Only GroupBox, TabControl and TabPage children are walked recursively, so
    ''' controls inside any other container are left alone.
    ''' </summary>
    Public Sub add_Event(ByRef ob As Control)
        Dim ctr As Control
        Dim Type As String

        For Each ctr In ob.Controls
            Type = ctr.GetType.ToString

            If Type = s_Add & "Label" Then
                If Label_EnableSheme Then
                    ctr.BackColor = Label_BackColor
                    ctr.ForeColor = Label_ForeColor
                    ctr.Font = Label_Font
                    ' Either animation setting being non-empty hands the label to a TimerX started
                    ' at Label_BackColorSpeed. Otherwise the label gets a Paint handler; each run
                    ' of add_Event over the same form adds that handler once more.
                    If Label_BackColorAnimation <> "" Or Label_ForeColorAnimation <> "" Then
                        Dim l_Lable As New TimerX(ctr)
                        l_Lable.Interval = Label_BackColorSpeed
                        l_Lable.Enabled = True
                        l_Lable.Start()
                    Else
                        AddHandler ctr.Paint, AddressOf p_Label
                    End If

                End If
            ElseIf Type = s_Add & "Button" Then
                If Button_EnableSheme Then
                    ctr.BackColor = Button_BackColor
                    ctr.ForeColor = Button_ForeColor
                    ctr.Font = Button_Font
                    Dim btm As Button
                    ' This narrowing assignment relies on the type-name match above, which
                    ' guarantees the child really is a Button.
                    btm = ctr
                    btm.FlatStyle = Button_FlatStyle
                    If Button_BackColorAnimation <> "" Then
                        Dim l_Button As New TimerXB(ctr)
                        l_Button.Interval = Button_BackColorSpeed
                        l_Button.Enabled = True
                        l_Button.Start()
                    Else
                        AddHandler ctr.Paint, AddressOf p_Button
                    End If
                End If
            ElseIf Type = s_Add & "TextBox" Then
                If Text_EnableSheme Then
                    ctr.BackColor = Text_BackColor
                    ctr.ForeColor = Text_ForeColor
                    ctr.Font = Text_Font
                    Dim t_Text As TextBox
                    t_Text = ctr
                    t_Text.BorderStyle = Text_BorderStyle
                End If

            ElseIf Type = s_Add & "GroupBox" Then
                If Group_EnableSheme Then
                    ctr.BackColor = Group_BackColor
                    ctr.ForeColor = Group_ForeColor
                    ctr.Font = Group_Font
                    Dim grp As GroupBox
                    grp = ctr
                    grp.FlatStyle = Group_FlatStyle
                End If
                ' The recursion sits outside the enable check, so a group's children are still
                ' styled when group styling is off.
                add_Event(ctr)
            ElseIf Type = s_Add & "TreeView" Then
                If Tree_EnableSheme Then
                    ctr.BackColor = Tree_BackColor
                    ctr.ForeColor = Tree_ForeColor
                    ctr.Font = Tree_Font
                    Dim t_Tree As TreeView
                    t_Tree = ctr
                    t_Tree.BorderStyle = Tree_BorderStyle
                End If
                ' The tree's context menu is styled under Context_EnableSheme alone, independent
                ' of Tree_EnableSheme.
                If Not ctr.ContextMenu Is Nothing Then
                    If Context_EnableSheme Then
                        fill_Item(ctr.ContextMenu)
                    End If
                End If
            ElseIf Type = s_Add & "DataGrid" Then
                If Grid_EnableSheme Then
                    Dim Grd_Grid As DataGrid
                    Grd_Grid = ctr
                    Grd_Grid.BackColor = Grid_BackColor
                    Grd_Grid.ForeColor = Grid_ForeColor
                    Grd_Grid.Font = Grid_Font
                    Grd_Grid.CaptionForeColor = Grid_CaptionForeColor
                    Grd_Grid.CaptionBackColor = Grid_CaptionBackColor
                    Grd_Grid.CaptionFont = Grid_CaptionFont
                    Grd_Grid.GridLineColor = Grid_GridLineColor
                    ' Alternating rows get the same colour as normal rows, so the grid shows no
                    ' row striping.
                    Grd_Grid.AlternatingBackColor = Grid_BackColor
                    Grd_Grid.HeaderFont = Grid_HeaderFont
                    Grd_Grid.HeaderForeColor = Grid_HeaderForeColor
                    Grd_Grid.HeaderBackColor = Grid_HeaderBackColor
                    Grd_Grid.BorderStyle = Grid_BorderStyle
                    Grd_Grid.SelectionBackColor = Grid_SelectionBackColor
                    Grd_Grid.SelectionForeColor = Grid_SelectionForeColor
                    Grd_Grid.BackgroundColor = Grid_BackgroundColor
                    Dim tbs As DataGridTableStyle
                    ' A DataGridTableStyle carries its own colours that override the grid's, so
                    ' the same values are copied into every table style as well.
                    For Each tbs In Grd_Grid.TableStyles

                        tbs.BackColor = Grid_BackColor
                        tbs.ForeColor = Grid_ForeColor
                        tbs.AlternatingBackColor = Grid_BackColor
                        tbs.GridLineColor = Grid_GridLineColor
                        tbs.HeaderFont = Grid_HeaderFont
                        tbs.HeaderForeColor = Grid_HeaderForeColor
                        tbs.HeaderBackColor = Grid_HeaderBackColor
                        tbs.SelectionBackColor = Grid_SelectionBackColor
                        tbs.SelectionForeColor = Grid_SelectionForeColor
                    Next

                End If
            ElseIf Type = s_Add & "ListView" Then

                If List_EnableSheme Then
                    ctr.BackColor = List_BackColor
                    ctr.ForeColor = List_ForeColor
                    ctr.Font = List_Font
                    Dim t_List As ListView
                    t_List = ctr
                    t_List.BorderStyle = List_BorderStyle
                    If Not ctr.ContextMenu Is Nothing Then
                        If Context_EnableSheme Then
                            fill_Item(ctr.ContextMenu)
                        End If
                    End If
                End If
                If Not ctr.ContextMenu Is Nothing Then
                    If Context_EnableSheme Then
                        fill_Item(ctr.ContextMenu)
                    End If
                End If
            ElseIf Type = s_Add & "ComboBox" Then

                If Cmb_EnableSheme Then
                    ctr.BackColor = Cmb_BackColor
                    ctr.ForeColor = Cmb_ForeColor
                    ctr.Font = Cmb_Font
                End If
            ElseIf Type = s_Add & "CheckedListBox" Then

                If Ckd_EnableSheme Then
                    ctr.BackColor = Ckd_BackColor
                    ctr.ForeColor = Ckd_ForeColor
                    ctr.Font = Ckd_Font
                End If
            ElseIf Type = s_Add & "CheckBox" Then

                If Check_EnableSheme Then
                    ctr.BackColor = Check_BackColor
                    ctr.ForeColor = Check_ForeColor
                    ctr.Font = Check_Font
                    Dim chk As CheckBox
                    chk = ctr
                    chk.FlatStyle = Check_FlatStyle
                End If
            ElseIf Type = s_Add & "RadioButton" Then

                If Radio_EnableSheme Then
                    ctr.BackColor = Radio_BackColor
                    ctr.ForeColor = Radio_ForeColor
                    ctr.Font = Radio_Font
                End If
            ElseIf Type = s_Add & "LinkLabel" Then
                If Link_EnableSheme Then
                    ctr.BackColor = Link_BackColor
                    ctr.ForeColor = Link_ForeColor
                    ctr.Font = Link_Font
                End If
            ElseIf Type = s_Add & "TabControl" Then

                ' Only the font is set on the tab strip itself; colours come from the TabPage
                ' branch, reached through the recursion below.
                If Tab_EnableSheme Then
                    ctr.Font = Tab_Font
                End If
                add_Event(ctr)

            ElseIf Type = s_Add & "TabPage" Then
                If TabPage_EnableSheme Then
                    ctr.BackColor = TabPage_BackColor
                    ctr.ForeColor = TabPage_ForeColor
                    ctr.Font = TabPage_Font
                End If
                add_Event(ctr)
            Else
                ' The report viewer lives outside the Windows Forms namespace, so it is matched by
                ' its literal full name instead of the s_Add prefix.
                If Type = "CrystalDecisions.Windows.Forms.CrystalReportViewer" Then
                    If Report_EnableSheme Then
                        ctr.BackColor = Report_BackColor
                        ctr.ForeColor = Report_ForeColor
                        ctr.Font = Report_Font
                    End If

                    If Not ctr.ContextMenu Is Nothing Then
                        If Context_EnableSheme Then
                            fill_Item(ctr.ContextMenu)
                        End If
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Called with a menu and no item, it handles the root items and then calls itself once per
    ''' root item, passing Nothing for the menu. That second pass covers only that item's direct
    ''' sub-items, so menus are owner-drawn two levels deep. Each call adds handlers again.
    ''' </summary>
    Sub fill_Item(ByRef cm As ContextMenu, Optional ByRef itm As MenuItem = Nothing)

        'context menu
        If Context_EnableSheme Then
            Dim itm1 As MenuItem
            'root menu
            If itm Is Nothing Then

                For Each itm1 In cm.MenuItems
                    itm1.OwnerDraw = True
                    AddHandler itm1.DrawItem, AddressOf Draw_It
                    AddHandler itm1.MeasureItem, AddressOf Mesu_It

                    fill_Item(Nothing, itm1)

                Next
            Else
                'sub menu
                For Each itm1 In itm.MenuItems
                    itm1.OwnerDraw = True
                    AddHandler itm1.DrawItem, AddressOf Draw_It
                    AddHandler itm1.MeasureItem, AddressOf Mesu_It
                Next

            End If

        End If

    End Sub

    Sub Draw_It(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        ' The float rectangle is shared by every fill and DrawString below so the gradient, text
        ' and highlight cover exactly the item's bounds.
        Dim windowRect As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        Dim backBrush As Drawing2D.LinearGradientBrush
        Dim backgroundmode As Drawing2D.LinearGradientMode
        ' Settings map "1" to Vertical, "2" to Horizontal and "3" to ForwardDiagonal; any other
        ' value, including an empty one, falls to BackwardDiagonal. The same mapping is repeated
        ' below for the text and selection fills.
        backgroundmode = CInt(IIf(Context_TypeFillBackColor = "1", Drawing2D.LinearGradientMode.Vertical, IIf(Context_TypeFillBackColor = "2", Drawing2D.LinearGradientMode.Horizontal, IIf(Context_TypeFillBackColor = "3", Drawing2D.LinearGradientMode.ForwardDiagonal, Drawing2D.LinearGradientMode.BackwardDiagonal))))

        backBrush = New Drawing2D.LinearGradientBrush(windowRect, Context_BackColor1, Context_BackColor2, backgroundmode)
        e.Graphics.FillRectangle(backBrush, windowRect)

        'Get the item's text.
        Dim menu_Renamed As MenuItem
        menu_Renamed = sender
        Dim caption As String = Trim(menu_Renamed.Text)
        ' Owner drawing also paints separators, so a "-" caption is widened to ten dashes to draw
        ' a visible line.
        If caption = "-" Then caption = caption.PadRight(10, "-"c)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Near
        sf.LineAlignment = StringAlignment.Center

        backgroundmode = CInt(IIf(Context_TypeFillForeColor = "1", Drawing2D.LinearGradientMode.Vertical, IIf(Context_TypeFillForeColor = "2", Drawing2D.LinearGradientMode.Horizontal, IIf(Context_TypeFillForeColor = "3", Drawing2D.LinearGradientMode.ForwardDiagonal, Drawing2D.LinearGradientMode.BackwardDiagonal))))

        ' Each brush is disposed before the variable is pointed at a new one, and the last one is
        ' disposed at the end, so every brush created here is released.
        backBrush.Dispose()
        ' Disabled items use their own gradient pair but the same font and layout as enabled ones.
        If Not menu_Renamed.Enabled Then
            backBrush = New Drawing2D.LinearGradientBrush(windowRect, Context_DisabledForeColor1, Context_DisabledForeColor2, backgroundmode)
            e.Graphics.DrawString(caption, Context_Font, backBrush, windowRect, sf)
        Else
            backBrush = New Drawing2D.LinearGradientBrush(windowRect, Context_ForeColor1, Context_ForeColor2, backgroundmode)
            e.Graphics.DrawString(caption, Context_Font, backBrush, windowRect, sf)

        End If

        ' The highlight is drawn whenever State holds Selected, whatever other flags (such as
        ' NoAccelerator) it holds.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then

            backgroundmode = CInt(IIf(Context_TypeFillSeleBackColor = "1", Drawing2D.LinearGradientMode.Vertical, IIf(Context_TypeFillSeleBackColor = "2", Drawing2D.LinearGradientMode.Horizontal, IIf(Context_TypeFillSeleBackColor = "3", Drawing2D.LinearGradientMode.ForwardDiagonal, Drawing2D.LinearGradientMode.BackwardDiagonal))))

            ' The selection fill covers the text drawn just above, so a selected item shows only
            ' the selection colours and Context_SeleFont.
            backBrush.Dispose()
            backBrush = New Drawing2D.LinearGradientBrush(windowRect, Context_SeleBackColor1, Context_SeleBackColor2, backgroundmode)
            e.Graphics.FillRectangle(backBrush, windowRect)

            backgroundmode = CInt(IIf(Context_TypeFillSeleForeColor = "1", Drawing2D.LinearGradientMode.Vertical, IIf(Context_TypeFillSeleForeColor = "2", Drawing2D.LinearGradientMode.Horizontal, IIf(Context_TypeFillSeleForeColor = "3", Drawing2D.LinearGradientMode.ForwardDiagonal, Drawing2D.LinearGradientMode.BackwardDiagonal))))
            'Draw the text.
            backBrush.Dispose()
            backBrush = New Drawing2D.LinearGradientBrush(windowRect, Context_SeleForeColor1, Context_SeleForeColor2, backgroundmode)
            e.Graphics.DrawString(caption, Context_SeleFont, backBrush, windowRect, sf)
            e.DrawFocusRectangle()
        End If
        backBrush.Dispose()
        sf.Dispose()
    End Sub

    Sub Mesu_It(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs)

        ' Item height follows the normal font size only: a 9-point Context_Font gives 9 × 1.93 =
        ' 17.37, rounded up to 18.
        e.ItemHeight = Math.Ceiling(Context_Font.Size * 1.93)
        ' Width is fixed at 170 whatever the caption length, so long captions may be clipped when
        ' drawn.
        e.ItemWidth = 170
    End Sub


End Module
