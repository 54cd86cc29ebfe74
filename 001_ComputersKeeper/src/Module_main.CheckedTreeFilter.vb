' Turns the checked nodes of tree views into SQL filter fragments, each a parenthesised OR list of
' code comparisons that begins with " AND (". get_Dev handles a two-level type/model tree and
' closes its own parentheses. find_check walks an MTr tree depth-first and passes every node to
' look, which appends conditions and comma-separated display names to six condition/name string
' pairs held by reference. Those condition strings stay open until test is called, and every
' string should start empty, because emptiness decides whether the opening " AND (" or a joining "
' OR " is written.
Partial Module Module_main

    Public Sub get_Dev(ByRef trv1 As TreeView, ByRef s As String, Optional ByVal nT1 As String = "tblSprType", Optional ByVal nT2 As String = "tblSprModel")
        Dim s1 = "", s2 = ""
        For Each t As TreeNode In trv1.Nodes
            ' For checked types with tags A and B, s1 becomes " AND (tblSprType.fldKodType='A'  OR
            ' tblSprType.fldKodType='B' " and gets its closing ") " below. Models are collected
            ' from all children, whether or not their parent is checked.
            If t.Checked = True Then s1 += IIf(s1 = "", " AND (" & nT1 & ".fldKodType='" + t.Tag + "' ", " OR " & nT1 & ".fldKodType='" + t.Tag + "' ")
            For Each t1 As TreeNode In t.Nodes
                If t1.Checked Then s2 += IIf(s2 = "", " AND (" & nT2 & ".fldKodModel='" + t1.Tag + "' ", " OR " & nT2 & ".fldKodModel='" + t1.Tag + "' ")
            Next
        Next
        s1 += IIf(s1 <> "", ") ", "")
        s2 += IIf(s2 <> "", ") ", "")
        s += s1 + s2
    End Sub

    ''' <summary>
    ''' Start with t as Nothing to cover every root. Each node is passed to look before its
    ''' children, so names follow pre-order.
    ''' </summary>
    Public Sub find_check(trv1 As TreeView, t As MTr, ByRef s1 As String, ByRef s2 As String, ByRef s3 As String, ByRef s4 As String, ByRef s5 As String, ByRef s6 As String, ByRef f1 As String, ByRef f2 As String, ByRef f3 As String, ByRef f4 As String, ByRef f5 As String, ByRef f6 As String)
        If t Is Nothing Then
            For Each t1 As MTr In trv1.Nodes
                look(t1, s1, s2, s3, s4, s5, s6, f1, f2, f3, f4, f5, f6)
                find_check(trv1, t1, s1, s2, s3, s4, s5, s6, f1, f2, f3, f4, f5, f6)
            Next
        Else
            For Each t1 As MTr In t.Nodes
                look(t1, s1, s2, s3, s4, s5, s6, f1, f2, f3, f4, f5, f6)
                find_check(trv1, t1, s1, s2, s3, s4, s5, s6, f1, f2, f3, f4, f5, f6)
            Next
        End If
    End Sub

    Private Sub look(t As MTr, ByRef s1 As String, ByRef s2 As String, ByRef s3 As String, ByRef s4 As String, ByRef s5 As String, ByRef s6 As String, ByRef f1 As String, ByRef f2 As String, ByRef f3 As String, ByRef f4 As String, ByRef f5 As String, ByRef f6 As String)
        If t.Checked Then
            ' A code of "xxx" leaves that category untouched. One checked node can add to several
            ' categories at once.
            If t.KodFirm <> "xxx" Then
                s1 += IIf(s1 = "", " AND (tblSprFirm.fldKodFirm='" & t.KodFirm & "' ", " OR tblSprFirm.fldKodFirm='" & t.KodFirm & "' ")
                ' Firm, shop and site names come from SName, while place, people and depot names
                ' come from Text.
                f1 += IIf(f1 = "", t.SName.Trim, ", " & t.SName.Trim)
            End If
            If t.KodShop <> "xxx" Then
                s2 += IIf(s2 = "", " AND (tblSprShop.fldKodShop='" & t.KodShop & "' ", " OR tblSprShop.fldKodShop='" & t.KodShop & "' ")
                f2 += IIf(f2 = "", t.SName.Trim, ", " & t.SName.Trim)
            End If
            If t.KodSite <> "xxx" Then
                s3 += IIf(s3 = "", " AND (tblSite.fldKodSite='" & t.KodSite & "' ", " OR tblSite.fldKodSite='" & t.KodSite & "' ")
                f3 += IIf(f3 = "", t.SName.Trim, ", " & t.SName.Trim)
            End If
            If t.KodPlace <> "xxx" Then
                s4 += IIf(s4 = "", " AND (tblSprPlace.fldKodPlace='" & t.KodPlace & "' ", " OR tblSprPlace.fldKodPlace='" & t.KodPlace & "' ")
                f4 += IIf(f4 = "", t.Text.Trim, ", " & t.Text.Trim)
            End If
            If t.KodPeople <> "xxx" Then
                s5 += IIf(s5 = "", " AND (tblSprPeople.fldKodPeople='" & t.KodPeople & "' ", " OR tblSprPeople.fldKodPeople='" & t.KodPeople & "' ")
                f5 += IIf(f5 = "", t.Text.Trim, ", " & t.Text.Trim)
            End If
            If t.KodDepot <> "xxx" Then
                s6 += IIf(s6 = "", " AND (tblSprDepot.fldKodDepot='" & t.KodDepot & "' ", " OR tblSprDepot.fldKodDepot='" & t.KodDepot & "' ")
                f6 += IIf(f6 = "", t.Text.Trim, ", " & t.Text.Trim)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Run after find_check to close every group. Empty strings get no ")", so categories with no
    ''' checked nodes add no condition.
    ''' </summary>
    Public Sub test(ByRef s1 As String, ByRef s2 As String, ByRef s3 As String, ByRef s4 As String, ByRef s5 As String, ByRef s6 As String)
        test1(s1)
        test1(s2)
        test1(s3)
        test1(s4)
        test1(s5)
        test1(s6)
    End Sub

    Private Sub test1(ByRef s As String)
        If s <> "" Then s += ")"
    End Sub

End Module
