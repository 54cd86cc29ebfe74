' Manages the report field trees on frmReports, where trv1, trv2, TD, TS and TG hold TNode items
' that carry a field code, a formula and display flags alongside the usual node text and Tag. Each
' tree's MouseDown handler selects the node under the cursor, and the context menu, move and
' delete actions then act on that SelectedNode, so they depend on that click happening first. The
' up/down buttons reorder a node by cloning it with its TNode flags and reinserting it next to its
' neighbour. The menu items toggle the MultiSelect, VList and Zag flags, and each menu relabels
' itself from those flags when it pops up. fill_Inner1 walks the checked nodes recursively and
' writes two header rows per field into either an Excel sheet or another sheet object, chosen by
' ToExcel, taking the names from Arr_TableInfo at the node's Tag row and KodField column.
Imports System.Data.OleDb
Imports System.Math
Imports System.Collections.Generic


Partial Public Class frmReports
    Inherits Computers_Keeper.parent


#Region " Windows Form Designer generated code "

#End Region
#Region "Var"



#End Region

    ''' <summary>
    ''' Tree node that carries report-field settings; every tree in this form is cast to TNode, so
    ''' nodes added to them must be of this type or the CType calls fail.
    ''' </summary>
    Public Class TNode
        Inherits Windows.Forms.TreeNode
        Public Dialog As Boolean = False
        ''' <summary>
        ''' Column index into Arr_TableInfo held as text; an empty value marks a grouping node that
        ''' has no field of its own.
        ''' </summary>
        Public KodField As String = ""
        Public Formula As String = ""
        Public MultiSelect As Boolean = False
        Public VList As Boolean = False
        Public Zag As Boolean = False

        Public Sub New()
            ' Tag starts as a string rather than Nothing; elsewhere it is used as a row number in
            ' Arr_TableInfo through implicit conversion (Tag + 1, Tag + 2).
            Me.Tag = ""
        End Sub
    End Class

    'вывод заголовков отмеченных полей в ячейки листа
    Private Sub fill_Inner1(ByRef t As TNode, ByRef Start As Integer, ByVal kt As Integer, ByRef trv1 As TreeView, ByRef i As Integer, ByRef ex As Object)
        Dim t_j As TNode
        ' With no node given, the walk starts at the tree's roots; otherwise it covers the given
        ' node's children, recursing into checked grouping nodes and writing a header column for
        ' each checked field node.
        If t Is Nothing Then
            For Each t_j In trv1.Nodes
                If t_j.Checked Then
                    ' Empty KodField means a group, so the walk descends; KodField "0" is also
                    ' treated as a group outside Excel mode, but in Excel mode it is written as a
                    ' field using column 0 on both sides of the underscore.
                    If t_j.KodField = "" Or (t_j.KodField = "0" And Not ToExcel) Then
                        fill_Inner1(t_j, Start, t_j.Tag, trv1, i, ex)
                    Else
                        If ToExcel Then
                            ' Example: Tag "3" and KodField "2" put Arr_TableInfo(4,0) & "_" &
                            ' Arr_TableInfo(4,2) in row Start and Arr_TableInfo(3,0) & "_" &
                            ' Arr_TableInfo(3,2) in row Start+1, both in column i.
                            ex.ActiveSheet.Cells(Start, i).value() = Arr_TableInfo(t_j.Tag + 1, 0) + "_" + Arr_TableInfo(t_j.Tag + 1, CInt(t_j.KodField))
                            ex.ActiveSheet.Cells(Start + 1, i).value() = Arr_TableInfo(t_j.Tag, 0) + "_" + Arr_TableInfo(t_j.Tag, CInt(t_j.KodField))
                        Else
                            ' GetCellByPosition takes the column first and then the row, the
                            ' reverse of Cells(row, col), so both branches produce the same
                            ' layout.
                            ex.GetCellByPosition(i, Start).string = Arr_TableInfo(t_j.Tag + 1, 0) + "_" + Arr_TableInfo(t_j.Tag + 1, CInt(t_j.KodField))
                            ex.GetCellByPosition(i, Start + 1).string = Arr_TableInfo(t_j.Tag, 0) + "_" + Arr_TableInfo(t_j.Tag, CInt(t_j.KodField))
                        End If
                        ' i is ByRef and is shared by the whole recursion, so fields from
                        ' different depths fill consecutive columns; starting at 1 with three
                        ' checked fields leaves i at 4.
                        i += 1
                    End If
                End If
            Next
        Else
            ' Same handling as the root branch, applied to the given node's children.
            For Each t_j In t.Nodes
                If t_j.Checked Then
                    If t_j.KodField = "" Or (t_j.KodField = "0" And Not ToExcel) Then
                        fill_Inner1(t_j, Start, t_j.Tag, trv1, i, ex)
                    Else
                        If ToExcel Then
                            ex.ActiveSheet.Cells(Start, i).value() = Arr_TableInfo(t_j.Tag + 1, 0) + "_" + Arr_TableInfo(t_j.Tag + 1, CInt(t_j.KodField))
                            ex.ActiveSheet.Cells(Start + 1, i).value() = Arr_TableInfo(t_j.Tag, 0) + "_" + Arr_TableInfo(t_j.Tag, CInt(t_j.KodField))
                        Else
                            ex.GetCellByPosition(i, Start).string = Arr_TableInfo(t_j.Tag + 1, 0) + "_" + Arr_TableInfo(t_j.Tag + 1, CInt(t_j.KodField))
                            ex.GetCellByPosition(i, Start + 1).string = Arr_TableInfo(t_j.Tag, 0) + "_" + Arr_TableInfo(t_j.Tag, CInt(t_j.KodField))
                        End If
                        i += 1
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' GetNodeAt returns Nothing over empty space, and the selection is left as it was;
        ' otherwise any mouse button, including the right one, selects the node so its context
        ' menu acts on it.
        mySelNodeTRV1 = CType(trv1.GetNodeAt(e.X, e.Y), TNode)
        If Not (mySelNodeTRV1 Is Nothing) Then
            trv1.SelectedNode = mySelNodeTRV1
            trv1.Select()
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySelNodeTRV2 = CType(trv2.GetNodeAt(e.X, e.Y), TNode)
        If Not (mySelNodeTRV2 Is Nothing) Then
            trv2.SelectedNode = mySelNodeTRV2
            trv2.Select()
        End If
    End Sub

    Private Sub TD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TD.MouseDown
        mySelNodeTD = CType(TD.GetNodeAt(e.X, e.Y), TNode)
        If Not (mySelNodeTD Is Nothing) Then
            TD.SelectedNode = mySelNodeTD
            TD.Select()
        End If
    End Sub

    Private Sub TS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TS.MouseDown
        mySelNodeTS = CType(TS.GetNodeAt(e.X, e.Y), TNode)
        If Not (mySelNodeTS Is Nothing) Then
            TS.SelectedNode = mySelNodeTS
            TS.Select()
        End If
    End Sub

    Private Sub TG_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TG.MouseDown
        mySelNodeTG = CType(TG.GetNodeAt(e.X, e.Y), TNode)
        If Not (mySelNodeTG Is Nothing) Then
            TG.SelectedNode = mySelNodeTG
            TG.Select()
        End If
    End Sub

    ' перемещение выделенной строки в трявию "поля денежные" вниз
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Button2/Button3 move down/up in TD, Button5/Button4 in TS, and Button7/Button6 in TG.
        Me.move_bott(TD)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.move_up(TD)
    End Sub

    ' перемещение выделенной строки в трявье "поля строки начислений" вниз
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.move_bott(TS)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.move_up(TS)
    End Sub

    ' перемещение выделенной строки в трявье "поля строки мест работы" вниз
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.move_bott(TG)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.move_up(TG)
    End Sub


    ''' <summary>
    ''' Does nothing when no node is selected or the node is already last among its siblings.
    ''' </summary>
    Private Sub move_bott(ByRef td1 As TreeView)
        Dim node1, node2 As TNode
        Dim index As Integer = 0
        If Not (td1.SelectedNode Is Nothing) AndAlso Not (td1.SelectedNode.NextNode Is Nothing) Then
            node1 = CType(td1.SelectedNode, TNode)
            ' The base clone copies the TreeNode data but knows nothing of the TNode fields, so
            ' each one is copied by hand below.
            node2 = node1.Clone
            node2.Dialog = node1.Dialog
            node2.KodField = node1.KodField
            node2.Formula = node1.Formula
            node2.MultiSelect = node1.MultiSelect
            node2.VList = node1.VList
            node2.Zag = node1.Zag

            index = td1.SelectedNode.NextNode.Index
            ' Example: selected at 2, next at 3; the copy is inserted at 4, and removing the
            ' original at 2 shifts the copy to 3. The insert goes into the tree's top-level
            ' collection.
            td1.Nodes.Insert(index + 1, node2)
            ' The insert has to come first while SelectedNode still points at the original; after
            ' the removal, the copy is selected so repeated clicks keep moving the same field.
            td1.SelectedNode.Remove()
            td1.SelectedNode = node2
            td1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of move_bott; does nothing for a first sibling or an empty selection.
    ''' </summary>
    Private Sub move_up(ByRef td1 As TreeView)
        Dim node1, node2 As TNode
        Dim index As Integer = 0
        If Not (td1.SelectedNode Is Nothing) AndAlso Not (td1.SelectedNode.PrevNode Is Nothing) Then
            node1 = CType(td1.SelectedNode, TNode)
            node2 = node1.Clone
            node2.Dialog = node1.Dialog
            node2.KodField = node1.KodField
            node2.Formula = node1.Formula
            node2.MultiSelect = node1.MultiSelect
            node2.VList = node1.VList
            node2.Zag = node1.Zag

            index = td1.SelectedNode.PrevNode.Index
            ' Example: selected at 2, previous at 1; the copy is inserted at 1, pushing the
            ' original to 3, whose removal leaves the copy at 1.
            td1.Nodes.Insert(index, node2)
            td1.SelectedNode.Remove()
            td1.SelectedNode = node2
            td1.Select()
        End If
    End Sub


    '   кнопка "удалить поле" из трявьюшки "Денежные поля"
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        del_item(TD)
    End Sub

    '   удаление выделенного поля из трявьюшки
    Private Sub del_item(ByRef trv As TreeView)
        ' Removes the selected node together with its child nodes only after OK; Cancel or an
        ' empty selection leaves the tree unchanged.
        If Not (trv.SelectedNode Is Nothing) Then
            If MsgBox("Поле будет удалено. Вы уверены?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "Внимание ...") = MsgBoxResult.Ok Then
                trv.SelectedNode.Remove()
            End If
        End If
    End Sub

    '   кнопка "удалить поле" из трявьюшки "Поля строки"
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        del_item(TS)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        del_item(TG)
    End Sub


    ''' <summary>
    ''' Job1, job2, Head1 and Head2 each pass themselves to test_int whenever focus leaves them.
    ''' </summary>
    Private Sub Job1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Job1.Leave
        test_int(Job1)
    End Sub

    Private Sub job2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles job2.Leave
        test_int(job2)
    End Sub

    Private Sub Head1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Head1.Leave
        test_int(Head1)
    End Sub

    Private Sub Head2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Head2.Leave
        test_int(Head2)
    End Sub

    'переключение множественного выбора у поля из трявьюшки TD
    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' Flips MultiSelect on the selected TD node; ContextMenu3_Popup controls whether this item
        ' is offered.
        Dim mtree As TNode
        If Not (TD.SelectedNode Is Nothing) Then
            mtree = CType(TD.SelectedNode, TNode)
            mtree.MultiSelect = Not mtree.MultiSelect
        End If
    End Sub

    Private Sub ContextMenu3_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu3.Popup
        Dim mtree As TNode
        If Not (TD.SelectedNode Is Nothing) Then
            MenuItem21.Visible = True
            MenuItem25.Visible = True
            mtree = CType(TD.SelectedNode, TNode)
            ' A non-empty entry in row Tag+2 at the field's column hides both toggles, so
            ' MultiSelect and VList can only be changed on fields without that entry.
            If Arr_TableInfo(mtree.Tag + 2, CInt(mtree.KodField)) <> "" Then
                MenuItem21.Visible = False
                MenuItem25.Visible = False
            Else
                ' The captions name the current state, not the action: MultiSelect True shows
                ' "Множественный выбор".
                If mtree.MultiSelect Then
                    MenuItem21.Text = "Множественный выбор"
                Else
                    MenuItem21.Text = "Обычный выбор"
                End If
                If mtree.VList Then
                    MenuItem25.Text = "Вид текст. поля"
                Else
                    MenuItem25.Text = "Вид списка"
                End If
            End If
        Else
            MenuItem21.Visible = False
            MenuItem25.Visible = False
        End If
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Dim mtree As TNode
        If Not (trv1.SelectedNode Is Nothing) Then
            mtree = CType(trv1.SelectedNode, TNode)
            ' Only field nodes can be marked as headers; a grouping node (empty KodField) gets a
            ' warning instead.
            If mtree.KodField <> "" Then
                mtree.Zag = Not mtree.Zag
            Else
                MsgBox("Вы не выбрали поле", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Внимание ...")
            End If
        End If

    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Dim mtree As TNode
        If Not (trv2.SelectedNode Is Nothing) Then
            mtree = CType(trv2.SelectedNode, TNode)
            If mtree.KodField <> "" Then
                mtree.Zag = Not mtree.Zag
            Else
                MsgBox("Вы не выбрали поле", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the Zag item when nothing is selected; otherwise its caption reports the current Zag
    ''' value, as ContextMenu2_Popup does for trv2.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        Dim mtree As TNode
        If Not (trv1.SelectedNode Is Nothing) Then
            MenuItem22.Visible = True
            mtree = CType(trv1.SelectedNode, TNode)
            If mtree.Zag Then
                MenuItem22.Text = "Заголовок"
            Else
                MenuItem22.Text = "Поле"
            End If
        Else
            MenuItem22.Visible = False
        End If
    End Sub

    Private Sub ContextMenu2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu2.Popup
        Dim mtree As TNode
        If Not (trv2.SelectedNode Is Nothing) Then
            MenuItem23.Visible = True
            mtree = CType(trv2.SelectedNode, TNode)
            If mtree.Zag Then
                MenuItem23.Text = "Заголовок"
            Else
                MenuItem23.Text = "Поле"
            End If
        Else
            MenuItem23.Visible = False
        End If
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        Dim mtree As TNode
        If Not (trv1.SelectedNode Is Nothing) Then
            mtree = CType(trv1.SelectedNode, TNode)
            ' GetNodeCount(True) counts all descendants, so 0 means a leaf; a leaf refills its
            ' parent, a node with children refills itself, and a root-level leaf leaves the tree
            ' unchanged.
            If mtree.GetNodeCount(True) = 0 Then
                If Not mtree.Parent Is Nothing Then
                    Dim mtr As TNode = CType(mtree.Parent, TNode)
                    fill_trv(mtr, mtr.Tag)
                End If
            Else
                fill_trv(mtree, mtree.Tag)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips VList on the selected TD node; its caption is set in ContextMenu3_Popup.
    ''' </summary>
    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        Dim mtree As TNode
        If Not (TD.SelectedNode Is Nothing) Then
            mtree = CType(TD.SelectedNode, TNode)
            mtree.VList = Not mtree.VList
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Passes instr_fileRep to show_html.
        show_html(instr_fileRep)
    End Sub

End Class 'Reports
