' Moves a selected tree node (firm, shop, site, person or place) under a new parent and rewrites
' the owning codes in the database, and runs a per-person edit lock that gates the edit buttons.
' The move writes the source node into the shared field MMt before showing frmMoving, then reads
' the target from MMt1 after the dialog closes. Locks are stored as a user name in
' tblSprPeople.fldLock. Lock, unlock, timer and selection handlers all end in or feed refrLock,
' which redraws the lock label and buttons. The string "xxx" marks a code the node does not carry.
Imports System
Imports System.Data.OleDb

Partial Public Class frmSprPeopleNew
    Inherits parent

    Private Sub MenuItem24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem24.Click

        'перемещение

        If trv1.SelectedNode Is Nothing Then Exit Sub
        ' MMt must be set before the dialog opens, since frmMoving runs between this line and the
        ' read of MMt1; if MMt1 is Nothing afterwards, nothing is moved.
        MMt = trv1.SelectedNode
        Dim f As New frmMoving
        f.ShowDialog(Me)
        If MMt1 Is Nothing Then Exit Sub
        ' Only a change of firm, shop or site counts as a move; choosing a target with the same
        ' three codes leaves data and tree untouched.
        If MMt.KodFirm <> MMt1.KodFirm Or MMt.KodShop <> MMt1.KodShop Or MMt.KodSite <> MMt1.KodSite Then
            Dim t As MTr
            Dim t1 As MTr
            Dim tt1 As MTr = Nothing
            ' The target tree node is looked up by its firm, shop and site codes; if no node
            ' matches, the move stops before any UPDATE runs.
            Dim tn As MTr = seekTrv(tt1, MMt1)
            If tn Is Nothing Then Exit Sub
            If MMt.KodPeople <> "xxx" Then
                ' For a person the firm and shop codes come from the target's grandparent and
                ' parent nodes, so MMt1 is expected to be a site node two levels below its firm.
                t = MMt1.Parent.Parent
                t1 = MMt1.Parent
                ' The person row and every device assigned to that person get the new site, shop
                ' and firm codes.
                tblCommand("UPDATE tblSprPeople SET fldKodSite='" & Replace(MMt1.KodSite, "'", "''") & "', fldKodShop='" & Replace(t1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodPeople='" & Replace(MMt.KodPeople, "'", "''") & "' ")
                tblCommand("UPDATE tblDevice SET fldKodSite='" & Replace(MMt1.KodSite, "'", "''") & "', fldKodShop='" & Replace(t1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodPeople='" & Replace(MMt.KodPeople, "'", "''") & "' ")
                If MsgBox("Сделать отметку в трудовой деятельности?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                    Dim f1 As New frmWorkBook
                    f1.ShowDialog(Me)
                End If
            End If

            ' A place moves the same way as a person: its row and its devices take the target
            ' site, shop and firm.
            If MMt.KodPlace <> "xxx" Then
                t = MMt1.Parent.Parent
                t1 = MMt1.Parent
                tblCommand("UPDATE tblSprPlace SET fldKodSite='" & Replace(MMt1.KodSite, "'", "''") & "', fldKodShop='" & Replace(t1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodPlace='" & Replace(MMt.KodPlace, "'", "''") & "' ")
                tblCommand("UPDATE tblDevice SET fldKodSite='" & Replace(MMt1.KodSite, "'", "''") & "', fldKodShop='" & Replace(t1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodPlace='" & Replace(MMt.KodPlace, "'", "''") & "' ")
            End If

            ' A site keeps its own code but takes the target's shop and the firm of the target's
            ' parent, and the new pair is copied to all devices, people and places under that
            ' site.
            If MMt.KodSite <> "xxx" Then
                t = MMt1.Parent
                tblCommand("UPDATE tblSite SET fldKodShop='" & Replace(MMt1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodSite='" & Replace(MMt.KodSite, "'", "''") & "' ")
                tblCommand("UPDATE tblDevice SET fldKodShop='" & Replace(MMt1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodSite='" & Replace(MMt.KodSite, "'", "''") & "' ")
                tblCommand("UPDATE tblSprPeople SET fldKodShop='" & Replace(MMt1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodSite='" & Replace(MMt.KodSite, "'", "''") & "' ")
                tblCommand("UPDATE tblSprPlace SET fldKodShop='" & Replace(MMt1.KodShop, "'", "''") & "', fldKodFirm='" & Replace(t.KodFirm, "'", "''") & "' WHERE fldKodSite='" & Replace(MMt.KodSite, "'", "''") & "' ")
            End If
            ' A shop only changes firm, and that firm is copied down to its sites, devices, people
            ' and places.
            If MMt.KodShop <> "xxx" Then
                tblCommand("UPDATE tblSprShop SET fldKodFirm='" & Replace(MMt1.KodFirm, "'", "''") & "' WHERE fldKodShop='" & Replace(MMt.KodShop, "'", "''") & "' ")
                tblCommand("UPDATE tblSite SET fldKodFirm='" & Replace(MMt1.KodFirm, "'", "''") & "' WHERE fldKodShop='" & Replace(MMt.KodShop, "'", "''") & "' ")
                tblCommand("UPDATE tblDevice SET fldKodFirm='" & Replace(MMt1.KodFirm, "'", "''") & "' WHERE fldKodShop='" & Replace(MMt.KodShop, "'", "''") & "' ")
                tblCommand("UPDATE tblSprPeople SET fldKodFirm='" & Replace(MMt1.KodFirm, "'", "''") & "' WHERE fldKodShop='" & Replace(MMt.KodShop, "'", "''") & "' ")
                tblCommand("UPDATE tblSprPlace SET fldKodFirm='" & Replace(MMt1.KodFirm, "'", "''") & "' WHERE fldKodShop='" & Replace(MMt.KodShop, "'", "''") & "' ")
            End If
            ' The tree node is re-parented in place rather than reloaded, so the view matches the
            ' new codes without a refresh.
            MMt.Remove()
            tn.Nodes.Add(MMt)
            trv1.SelectedNode = MMt
        End If

    End Sub

    ''' <summary>
    ''' Depth-first, pre-order search for the first node whose firm, shop and site codes all equal
    ''' mt's; a Nothing t starts at the root collection, otherwise it searches t's children and
    ''' their subtrees.
    ''' </summary>
    Private Function seekTrv(ByRef t As MTr, ByRef mt As MTr) As MTr
        If t Is Nothing Then
            For Each t1 As MTr In trv1.Nodes
                ' A match ends the search immediately; otherwise the child's subtree is searched
                ' before its next sibling, so an upper match wins over a later branch.
                If t1.KodFirm = mt.KodFirm And t1.KodShop = mt.KodShop And t1.KodSite = mt.KodSite Then
                    Return t1
                Else
                    Dim t2 As MTr = seekTrv(t1, mt)
                    If Not t2 Is Nothing Then Return t2
                End If
            Next

        Else
            For Each t1 As MTr In t.Nodes
                If t1.KodFirm = mt.KodFirm And t1.KodShop = mt.KodShop And t1.KodSite = mt.KodSite Then
                    Return t1

                Else
                    Dim t2 As MTr = seekTrv(t1, mt)
                    If Not t2 Is Nothing Then Return t2
                End If
            Next

        End If
        ' Returned when no node in the searched range matches.
        Return Nothing
    End Function

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        refr()
    End Sub


    Private Sub Button17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button17.Click

        'блокировка

        If trv1.SelectedNode Is Nothing Then Exit Sub
        ' Lock values are cut to 29 characters; a 35-character user name is stored as its first 29
        ' characters, and every comparison below truncates the same way so the stored value still
        ' matches.
        Dim lName As String
        If UsName.Length > 29 Then
            lName = UsName.Substring(0, 29)
        Else
            lName = UsName
        End If
        Dim t As MTr = trv1.SelectedNode
        ' Only person nodes can be locked; for any other node this only refreshes the buttons.
        If t.KodPeople <> "xxx" Then
            Dim s As String = tblCommand1("select fldLock from tblSprPeople where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            ' The lock is written only when fldLock is empty, so an existing lock held by another
            ' user is never overwritten.
            If s = EmptyString Then
                tblCommand("update tblSprPeople set fldLock='" & Replace(lName, "'", "''") & "' where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            End If

        End If
        refrLock()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Re-reads the lock on every tick so a lock taken or released by another user shows up
        ' without reselecting the node.
        refrLock()
    End Sub

    Private Sub refrLock()
        Dim bS, bD As Boolean
        Dim dsLock As String = EmptyString
        If trv1.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv1.SelectedNode
        ' The tests run in sequence and each overwrites the previous one, so if a node carries
        ' several codes, the last matching test decides bS and bD. Index 1 of each flag array
        ' controls Button2 and index 3 controls Button1 and Button5.
        If t.KodFirm <> "xxx" Then
            dsLock = EmptyString
            bS = ArrGlF1(1)
            bD = ArrGlF1(3)
        End If
        If t.KodShop <> "xxx" Then
            dsLock = EmptyString
            bS = ArrGlF2(1)
            bD = ArrGlF2(3)
        End If
        If t.KodSite <> "xxx" Then
            dsLock = EmptyString
            bS = ArrGlF3(1)
            bD = ArrGlF3(3)
        End If
        If t.KodPeople <> "xxx" Then
            ' Only person nodes read a real lock value; every other kind leaves dsLock empty and
            ' is treated as unlocked.
            dsLock = tblCommand1("select fldLock from tblSprPeople where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            bS = ArrGlF4(1)
            bD = ArrGlF4(3)
        End If
        If t.KodPlace <> "xxx" Then
            dsLock = EmptyString
            bS = ArrGlF5(1)
            bD = ArrGlF5(3)

        End If
        If t.KodDepot <> "xxx" Then
            dsLock = EmptyString
            bS = ArrGlF6(1)
            bD = ArrGlF6(3)

        End If


        If dsLock <> EmptyString Then
            Dim lName As String
            If UsName.Length > 29 Then
                lName = UsName.Substring(0, 29)
            Else
                lName = UsName
            End If

            ' Shows the holder's name, or "Вами" when the current user holds the lock.
            Label119.Text = "Запись блокирована-" + IIf(dsLock <> lName, dsLock, "Вами")
            Label119.Visible = True
            Button17.Visible = False
            ' The lock holder or a member of the administrator group keeps the unlock button and
            ' the permitted action buttons; anyone else loses all of them.
            If dsLock = lName Or NameGr = Str_Name_Adm Then
                Button45.Visible = True
                Button2.Visible = bS
                Button1.Visible = bD
                Button5.Visible = bD
            Else
                Button45.Visible = False
                Button1.Visible = False
                Button2.Visible = False
                Button5.Visible = False
            End If

        Else
            ' With no lock, the lock button is offered, unlock is hidden, and the action buttons
            ' follow the flags only.
            Label119.Visible = False
            Button17.Visible = True
            Button45.Visible = False
            Button2.Visible = bS
            Button1.Visible = bD
            Button5.Visible = bD
        End If

    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        'разблокировка
        If trv1.SelectedNode Is Nothing Then Exit Sub

        Dim t As MTr = trv1.SelectedNode
        Dim lName As String
        If UsName.Length > 29 Then
            lName = UsName.Substring(0, 29)
        Else
            lName = UsName
        End If
        If t.KodPeople <> "xxx" Then
            Dim s As String = tblCommand1("select fldLock from tblSprPeople where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            ' Unlike unlock, this also lets the administrator group clear another user's lock.
            If s = lName Or NameGr = Str_Name_Adm Then
                tblCommand("update tblSprPeople set fldLock='" & EmptyString & "' where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            End If
        End If
        refrLock()
    End Sub

    Private Sub trv1_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles trv1.BeforeSelect
        ' During BeforeSelect, SelectedNode is still the node being left, so its lock is released
        ' before the selection moves.
        unlock()
    End Sub

    ''' <summary>
    ''' Releases only a lock held by the current user; administrators get no override here.
    ''' </summary>
    Private Sub unlock()
        'разблокировка
        If trv1.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv1.SelectedNode
        Dim lName As String
        If UsName.Length > 29 Then
            lName = UsName.Substring(0, 29)
        Else
            lName = UsName
        End If
        If t.KodPeople <> "xxx" Then
            Dim s As String = tblCommand1("select fldLock from tblSprPeople where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            If s = lName Then
                tblCommand("update tblSprPeople set fldLock='" & EmptyString & "' where fldKodPeople='" & Replace(t.KodPeople, "'", "''") & "' ")
            End If

        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Label119.Visible Then
            ' The colors are compared by their ToString text, and the label switches between
            ' lColor and BlueViolet on each tick, which makes the lock notice blink.
            If Label119.ForeColor.ToString = lColor.ToString Then
                Label119.ForeColor = System.Drawing.Color.BlueViolet
            Else
                Label119.ForeColor = lColor
            End If

        End If
    End Sub


    ''' <summary>
    ''' A tree node carrying one code, which starts as "xxx", the same marker used for an unset code
    ''' in the rest of the form.
    ''' </summary>
    Public Class tAdd
        Inherits TreeNode
        Public Kode As String
        Public Sub New()
            Kode = "xxx"
        End Sub
    End Class

End Class
