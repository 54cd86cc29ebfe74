' Writes each top-level node of a tree view into a spreadsheet, one column per node and four rows
' per node from startCode down. The ToExcel flag chooses between an Excel-style Cells object and a
' sheet that uses getCellByPosition.
Partial Public Class frmReports
    Inherits Computers_Keeper.parent


    Private Sub fill_xlt(ByVal t As System.Windows.Forms.TreeView, ByVal startCode As Integer, ByRef ex As Object)
        Try
            Dim tmp As Integer = 0

            ' Excel Cells take (row, column) with columns counting from 1. getCellByPosition takes
            ' (column, row) counting from 0, so the first node lands in column 1 or 0.
            If ToExcel Then
                tmp = 1
            Else
                tmp = 0
            End If

            For Each nd As TNode In t.Nodes

                If ToExcel Then
                    ex.ActiveSheet.Cells(startCode, tmp).value = nd.Tag
                    ex.ActiveSheet.Cells(startCode + 1, tmp).value = nd.KodField
                    ex.ActiveSheet.Cells(startCode + 2, tmp).value = nd.Formula
                    ' The marker is empty when the node is unchecked. Otherwise it is "3" if VList
                    ' is set, "2" if MultiSelect or Zag is set, and "1" if none of them is.
                    ex.ActiveSheet.Cells(startCode + 3, tmp).value = IIf(nd.Checked, IIf(nd.MultiSelect = True Or nd.Zag = True Or nd.VList = True, IIf(nd.VList = False, "2", "3"), "1"), "")
                Else
                    ex.getCellByPosition(tmp, startCode).string = nd.Tag
                    ex.getCellByPosition(tmp, startCode + 1).string = nd.KodField
                    ex.getCellByPosition(tmp, startCode + 2).string = nd.Formula
                    ex.getCellByPosition(tmp, startCode + 3).string = IIf(nd.Checked, IIf(nd.MultiSelect = True Or nd.Zag = True Or nd.VList = True, IIf(nd.VList = False, "2", "3"), "1"), "")
                End If
                tmp = tmp + 1
            Next

        Catch exc As Exception
            ' Any cells written before the error keep their values.
            MsgBox(exc.Message + " in fill_xlt")
        End Try

    End Sub

End Class
