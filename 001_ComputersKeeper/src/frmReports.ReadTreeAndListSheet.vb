' Reads a tree of report fields back from a spreadsheet, and fills sheet columns from the two tree
' views. Both work with an Excel automation object (ToExcel true, 1-based Cells(row, col)) or with
' a sheet addressed by zero-based GetCellByPosition(col, row). In fill_TX2 each node is a block of
' four rows in one column, and a child's block starts one column to the right, so depth equals
' column offset. All recursion levels share one ByRef row cursor, so a caller resumes where its
' children stopped. fill_list passes trv2 and then trv1 to fill_Inner1 and afterwards widens the
' sheet's columns.
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmReports
    Inherits parent

    ''' <summary>
    ''' Stops at the first empty block start or when StartCode reaches MaxString * 4, that is, after
    ''' MaxString blocks of four rows; t Nothing puts nodes at the root of trv1.
    ''' </summary>
    Private Sub fill_TX2(ByRef t As TNode, ByRef StartCode As Integer, ByRef ex As Object, ByVal MaxString As Integer, ByVal i As Integer)
        If ToExcel Then
            While StartCode < (MaxString * 4)
                If CStr(ex.ActiveSheet.Cells(StartCode, i).value) <> "" Then
                    With Me
                        Dim TreeN As New TNode
                        TreeN.Tag = ex.ActiveSheet.Cells(StartCode, i).value : StartCode += 1  'Glass_Col
                        TreeN.KodField = ex.ActiveSheet.Cells(StartCode, i).value : StartCode += 1 'Kod
                        TreeN.Formula = ex.ActiveSheet.Cells(StartCode, i).value : StartCode += 1 'Formula

                        ' Any non-empty fourth cell checks the node, and only the text "2" also
                        ' sets Zag, so "1" gives Checked True with Zag False.
                        TreeN.Checked = IIf(CStr(ex.ActiveSheet.Cells(StartCode, i).value) <> "", True, False)
                        Dim bi As Boolean = CStr(ex.ActiveSheet.Cells(StartCode, i).value) <> ""
                        TreeN.Zag = IIf(bi, IIf(CStr(ex.ActiveSheet.Cells(StartCode, i).value) = "2", True, False), False) : StartCode += 1 'ZvitChecked
                        If TreeN.KodField = "" Then
                            TreeN.ImageIndex = 0 : TreeN.SelectedImageIndex = 0
                        Else
                            TreeN.ImageIndex = 1 : TreeN.SelectedImageIndex = 1
                        End If
                        ' The text pairs the Arr_TableInfo entries at first index Tag and Tag + 1
                        ' for the same KodField; with Tag 3 that is indexes 3 and 4, and a
                        ' non-empty Formula wraps the first entry in parentheses.
                        If TreeN.Formula <> "" Then
                            TreeN.Text = TreeN.Formula & "(" & Arr_TableInfo(TreeN.Tag, TreeN.KodField) & ") - " & Arr_TableInfo(TreeN.Tag + 1, TreeN.KodField)
                        Else
                            TreeN.Text = Arr_TableInfo(TreeN.Tag, TreeN.KodField) & " - " & Arr_TableInfo(TreeN.Tag + 1, TreeN.KodField)
                        End If
                        If t Is Nothing Then
                            .trv1.Nodes.Add(TreeN)
                        Else
                            t.Nodes.Add(TreeN)
                        End If
                        ' An empty cell right after a block means no sibling follows in this
                        ' column, so the next rows are read as children from column i + 1. When
                        ' that call returns at an empty child cell, this loop tests the same row
                        ' again in column i.
                        If StartCode < (MaxString * 4) Then
                            If CStr(ex.ActiveSheet.Cells(StartCode, i).value) = "" Then
                                .fill_TX2(TreeN, StartCode, ex, MaxString, i + 1)
                            End If
                        End If
                    End With
                Else
                    GoTo ext
                End If
            End While
            ' Leaves the sub so the Excel branch does not run into the zero-based loop below.
            GoTo ext
        End If
        While StartCode < (MaxString * 4)
            If CStr(ex.GetCellByPosition(i, StartCode).string) <> "" Then      'GetCellByPosition(Colum, Row).string ( index starts at 0 ) 
                With Me
                    Dim TreeN As New TNode
                    ' In this branch Tag and KodField pass through TestStrForInt, while the Excel
                    ' branch assigns the cell values directly.
                    TreeN.Tag = TestStrForInt(ex.GetCellByPosition(i, StartCode).string) : StartCode += 1  'Glass_Col
                    TreeN.KodField = TestStrForInt(ex.GetCellByPosition(i, StartCode).string) : StartCode += 1 'Kod
                    TreeN.Formula = ex.GetCellByPosition(i, StartCode).string : StartCode += 1 'Formula
                    Dim tt As String = ex.GetCellByPosition(i, StartCode).string
                    TreeN.Checked = IIf(tt <> "", True, False)
                    TreeN.Zag = IIf(tt <> "", IIf(tt = "2", True, False), False) : StartCode += 1 'ZvitChecked
                    If TreeN.KodField = "" Then
                        TreeN.ImageIndex = 0 : TreeN.SelectedImageIndex = 0
                    Else
                        TreeN.ImageIndex = 1 : TreeN.SelectedImageIndex = 1
                    End If
                    If TreeN.Formula <> "" Then
                        TreeN.Text = TreeN.Formula & "(" & Arr_TableInfo(TreeN.Tag, TreeN.KodField) & ") - " & Arr_TableInfo(TreeN.Tag + 1, TreeN.KodField)
                    Else
                        TreeN.Text = Arr_TableInfo(TreeN.Tag, TreeN.KodField) & " - " & Arr_TableInfo(TreeN.Tag + 1, TreeN.KodField)
                    End If
                    If t Is Nothing Then
                        .trv1.Nodes.Add(TreeN)
                    Else
                        t.Nodes.Add(TreeN)
                    End If
                    If StartCode < (MaxString * 4) Then
                        If CStr(ex.GetCellByPosition(i, StartCode).string) = "" Then
                            .fill_TX2(TreeN, StartCode, ex, MaxString, i + 1)
                        End If
                    End If
                End With
            Else
                GoTo ext
            End If
        End While
ext:
    End Sub

    ''' <summary>
    ''' ToExcel selects both the Time flag (1 or 0) and the start position (2 or 1) given to
    ''' fill_Inner1; trv2 is processed before trv1 in both cases.
    ''' </summary>
    Private Sub fill_list(ByRef ex As Object)
        Dim ws As Object = Nothing
        Dim t As Integer = 0
        Dim Time As Integer = 0
        If ToExcel Then
            Time = 1
        Else
            Time = 0
        End If
        If ToExcel Then
            fill_Inner1(Nothing, 2, kodM, Me.trv2, Time, ex)
            fill_Inner1(Nothing, 2, kodM, Me.trv1, Time, ex)
            ex.activesheet.cells.Columns.AutoFit()
        Else
            fill_Inner1(Nothing, 1, kodM, Me.trv2, Time, ex)
            fill_Inner1(Nothing, 1, kodM, Me.trv1, Time, ex)
            t = 0
            ' Sets OptimalWidth on columns 0 through 100, 101 columns in all, then drops the
            ' column reference.
            While t <= 100
                ws = ex.Columns(t) : ws.OptimalWidth = True : t += 1
            End While
            ws = Nothing
        End If
    End Sub

End Class
