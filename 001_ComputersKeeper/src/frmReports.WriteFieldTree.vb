' Writes the field tree shown in trv1 into a spreadsheet, either through Excel's ActiveSheet or
' through a sheet object reached by getCellByPosition, as chosen by ToExcel. Each node takes four
' consecutive rows in one column, and its children follow in the next column. The ByRef row
' counter is shared across the recursion, so the whole tree lands as one unbroken run of rows.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmReports
    Inherits parent
#Region "fill_xlt"
    ''' <summary>
    ''' Pass Nothing to start from trv1's root nodes; startCode must be the first free row, and it
    ''' ends one past the last row written.
    ''' </summary>
    Private Sub fill_xlt1(ByRef t As TNode, ByRef startCode As Integer, ByRef ex As Object, ByVal i As Integer)
        Try
            Dim tt As TNode
            If t Is Nothing Then
                For Each tt In trv1.Nodes
                    If ToExcel Then
                        ex.ActiveSheet.Cells(startCode, i).value = tt.Tag
                        startCode += 1
                        ex.ActiveSheet.Cells(startCode, i).value = tt.KodField
                        startCode += 1
                        ex.ActiveSheet.Cells(startCode, i).value = tt.Formula
                        startCode += 1
                        ' Writes "2" when the node is checked and Zag is set, "1" when it is only
                        ' checked, and "" when it is unchecked.
                        ex.ActiveSheet.Cells(startCode, i).value = IIf(tt.Checked, IIf(tt.Zag, "2", "1"), "")
                        startCode += 1
                        ' For example, a node written at rows 5 to 8 in column 1 puts its first
                        ' child at row 9 in column 2.
                        fill_xlt1(tt, startCode, ex, i + 1)
                    Else
                        ' This branch's getCellByPosition takes the column first and then the row,
                        ' which is the reverse of Cells.
                        ex.getCellByPosition(i, startCode).string = tt.Tag
                        startCode += 1
                        ' A KodField of "0" leaves its cell blank, but the row is still consumed
                        ' so the four-row layout holds.
                        If tt.KodField <> "0" Then
                            ex.getCellByPosition(i, startCode).string = tt.KodField
                        End If
                        startCode += 1
                        ex.getCellByPosition(i, startCode).string = tt.Formula
                        startCode += 1
                        ex.getCellByPosition(i, startCode).string = IIf(tt.Checked, IIf(tt.Zag, "2", "1"), "")
                        startCode += 1
                        fill_xlt1(tt, startCode, ex, i + 1)
                    End If
                Next
            Else
                ' This loop repeats the root logic for the children of t.
                For Each tt In t.Nodes
                    If ToExcel Then
                        ex.ActiveSheet.Cells(startCode, i).value = tt.Tag
                        startCode += 1
                        ex.ActiveSheet.Cells(startCode, i).value = tt.KodField
                        startCode += 1
                        ex.ActiveSheet.Cells(startCode, i).value = tt.Formula
                        startCode += 1
                        ex.ActiveSheet.Cells(startCode, i).value = IIf(tt.Checked, IIf(tt.Zag, "2", "1"), "")
                        startCode += 1
                        fill_xlt1(tt, startCode, ex, i + 1)
                    Else
                        ex.getCellByPosition(i, startCode).string = tt.Tag
                        startCode += 1
                        If tt.KodField <> "0" Then
                            ex.getCellByPosition(i, startCode).string = tt.KodField
                        End If
                        startCode += 1
                        ex.getCellByPosition(i, startCode).string = tt.Formula
                        startCode += 1
                        ex.getCellByPosition(i, startCode).string = IIf(tt.Checked, IIf(tt.Zag, "2", "1"), "")
                        startCode += 1
                        fill_xlt1(tt, startCode, ex, i + 1)
                    End If
                Next
            End If
        Catch ex1 As Exception
            ' After an error, startCode keeps the row it had reached when the failure occurred.
            MsgBox(ex1.Message & " in fill_xlt1")
        End Try
    End Sub
#End Region

End Class
