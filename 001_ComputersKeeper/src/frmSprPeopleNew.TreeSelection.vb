' Selects and focuses the tree node under a mouse press and keeps it in mySel; setting the
' selection raises AfterSelect, which calls refr.
Partial Public Class frmSprPeopleNew
    Inherits parent

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySel = trv1.GetNodeAt(e.X, e.Y)
        ' A press on empty space leaves mySel as Nothing and the current selection unchanged.
        If Not mySel Is Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If
    End Sub

    Private Sub trv1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        refr()
    End Sub
End Class
