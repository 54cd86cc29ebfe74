''' <summary>
''' A tree picker form: it fills trv1 through fill_trvX using iml1 and pctDepot, lets the user
''' reload, expand, collapse, search and right-click nodes, and stores the chosen MTr node in MMt1
''' before closing. Whether trv1 shows ContextMenu1 is decided on each selection by comparing the
''' node's codes with those of MMt.
''' </summary>
Public Class frmMoving
    Inherits parent

    Dim iml1 As New ImageList
    Dim mySelectedNode1 As TreeNode = Nothing

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        init_comp()
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub init_comp()
        trv1.ImageList = iml1
        fill_trvX(trv1, iml1, pctDepot, False)
        ' Cleared here so that closing the form without choosing a node leaves MMt1 as Nothing.
        MMt1 = Nothing
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        fill_trvX(trv1, iml1, pctDepot, False)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv1.ExpandAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.CollapseAll()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        seek_InTrv(TextBoxName, trv1, CheckBox3)
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles trv1.MouseDown
        ' A right click does not change the TreeView selection by itself; selecting here makes
        ' AfterSelect run for the clicked node before its context menu opens.
        mySelectedNode1 = trv1.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode1 Is Nothing Then
            trv1.SelectedNode = mySelectedNode1
        End If
    End Sub

    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
    Handles trv1.AfterSelect
        Dim mtrT1 As MTr
        If Not trv1.SelectedNode Is Nothing Then
            ' The cast needs every node in trv1 to be an MTr.
            mtrT1 = CType(trv1.SelectedNode, MTr)
            If Not (MMt Is Nothing) Then
                ' "xxx" marks an unset code. The three checks run in order and the last matching
                ' one decides, so with MMt.KodShop set the menu follows mtrT1.KodFirm. If none of
                ' them matches, ContextMenu keeps its previous value.
                If MMt.KodPeople <> "xxx" Or MMt.KodPlace <> "xxx" Then
                    If mtrT1.KodSite <> "xxx" Then
                        trv1.ContextMenu = ContextMenu1
                    Else
                        trv1.ContextMenu = Nothing
                    End If
                End If
                If MMt.KodSite <> "xxx" Then
                    If mtrT1.KodShop <> "xxx" Then
                        trv1.ContextMenu = ContextMenu1
                    Else
                        trv1.ContextMenu = Nothing
                    End If
                End If
                If MMt.KodShop <> "xxx" Then
                    If mtrT1.KodFirm <> "xxx" Then
                        trv1.ContextMenu = ContextMenu1
                    Else
                        trv1.ContextMenu = Nothing
                    End If
                End If
            Else
                trv1.ContextMenu = Nothing
            End If

        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Not trv1.SelectedNode Is Nothing Then
            ' The caller reads the chosen node from MMt1 once the form has closed.
            MMt1 = CType(trv1.SelectedNode, MTr)
            Me.Close()
        End If
    End Sub
End Class
