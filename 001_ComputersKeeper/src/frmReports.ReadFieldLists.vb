' Rebuilds a report field tree from a saved spreadsheet block in which each column describes one
' field over four consecutive rows: table index, field code, optional formula and a flag. ToExcel
' picks the reader: the Excel sheet's Cells(row, column) or GetCellByPosition(column, row). Each
' column becomes a TNode appended to the given tree.
Imports System.Management

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class frmReports
    Inherits parent

    Private Sub fill_TX(ByRef t As TreeView, ByVal StartCode As Integer, ByRef ex As Object)
        Dim v As Integer = 0
        ' Excel columns start at one and GetCellByPosition columns at zero, so v starts at the
        ' first column on either sheet.
        If ToExcel = True Then v = 1 Else v = 0
        If ToExcel = True Then
            ' Reading stops at the first column whose top row is empty, so an empty first column
            ' adds no nodes.
            Do While CStr(ex.ActiveSheet.Cells(StartCode, v).value) <> ""
                Dim c As New TNode
                c.Tag = ex.ActiveSheet.Cells(StartCode, v).value
                c.KodField = ex.ActiveSheet.Cells(StartCode + 1, v).value
                c.Formula = ex.ActiveSheet.Cells(StartCode + 2, v).value
                ' Any non-empty flag checks the node, and the values "2" and "3" also set options.
                c.Checked = IIf(CStr(ex.ActiveSheet.Cells(StartCode + 3, v).value) <> "", True, False)
                ' On trv2 a flag of "2" sets Zag; on other trees "2" sets MultiSelect and "3" sets
                ' VList.
                If t IsNot trv2 Then
                    c.MultiSelect = IIf(ex.ActiveSheet.Cells(StartCode + 3, v).value = "2", True, False)
                    c.VList = IIf(ex.ActiveSheet.Cells(StartCode + 3, v).value = "3", True, False)
                Else
                    c.Zag = IIf(ex.ActiveSheet.Cells(StartCode + 3, v).value = "2", True, False)
                End If
                c.ImageIndex = 1
                c.SelectedImageIndex = 1
                ' If the formula is "SUM" and the lookups return "Price" and "Goods", the label is
                ' "SUM(Price) - Goods"; with no formula it is "Price - Goods".
                If c.Formula <> "" Then
                    c.Text = c.Formula & "(" & Arr_TableInfo(c.Tag, c.KodField) & ") - " & Arr_TableInfo(c.Tag + 1, c.KodField)
                Else
                    c.Text = Arr_TableInfo(c.Tag, c.KodField) & " - " & Arr_TableInfo(c.Tag + 1, c.KodField)
                End If
                t.Nodes.Add(c)
                ' Each following column holds the next field.
                v += 1
            Loop
        Else
            Do While ex.GetCellByPosition(v, StartCode).string <> ""
                Dim c As New TNode
                ' These cells are read as text, so both indexes are passed through TestStrForInt.
                c.Tag = TestStrForInt(ex.GetCellByPosition(v, StartCode).string)
                c.KodField = TestStrForInt(ex.GetCellByPosition(v, StartCode + 1).string)
                c.Formula = ex.GetCellByPosition(v, StartCode + 2).string
                Dim n As String = ex.GetCellByPosition(v, StartCode + 3).string
                c.Checked = IIf(n <> "", True, False)
                If t IsNot trv2 Then
                    c.MultiSelect = IIf(n = "2", True, False)
                    c.VList = IIf(n = "3", True, False)
                Else
                    c.Zag = IIf(n = "2", True, False)
                End If
                c.ImageIndex = 1
                c.SelectedImageIndex = 1
                If c.Formula <> "" Then
                    c.Text = c.Formula & "(" & Arr_TableInfo(c.Tag, c.KodField) & ") - " & Arr_TableInfo(c.Tag + 1, c.KodField)
                Else
                    c.Text = Arr_TableInfo(c.Tag, c.KodField) & " - " & Arr_TableInfo(c.Tag + 1, c.KodField)
                End If
                t.Nodes.Add(c)
                v += 1
            Loop
        End If
    End Sub

End Class
