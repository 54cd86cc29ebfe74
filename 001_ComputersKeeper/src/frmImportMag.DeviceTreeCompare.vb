' Builds and compares two device trees for an import. add_dev loads the devices for one place,
' person and depot from the database, and add_compl nests them by parent code into a TreeView of
' MDev nodes; the other side is a tree of MytreeNode entries. compare_Dev walks the entry tree and
' puts every entry with no matching device into a flat tree, and compare_DevM does the reverse for
' devices with no matching entry. Matching compares type and model names, and optionally serial
' number and note, ignoring case and surrounding spaces. set_copy copies a tree node by node into
' another TreeView.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class frmImportMag
    Inherits parent

#Region "Копирование"
    ''' <summary>
    ''' Copies the children of t, or the root nodes of ProgTree when t is Nothing, under tt, or at
    ''' the root of trv1 when tt is Nothing. It recurses so the whole subtree is reproduced, and
    ''' every copy is checked.
    ''' </summary>
    Private Sub set_copy(ByRef t As MytreeNode, ByRef tt As MytreeNode, ByRef trv1 As TreeView, ByRef ProgTree As TreeView)
        Dim Node As MytreeNode
        Dim tNode As MytreeNode
        If t Is Nothing Then
            For Each Node In ProgTree.Nodes
                tNode = New MytreeNode
                tNode.Text = Node.Text
                tNode.Tag = Node.Tag
                tNode.ImageIndex = Node.ImageIndex
                tNode.SelectedImageIndex = Node.SelectedImageIndex
                tNode.TrClone(Node)

                ' The copy's children are filled in before the copy is attached to its own parent,
                ' so each subtree is complete when it is added.
                set_copy(Node, tNode, trv1, ProgTree)
                tNode.Checked = True

                If tt Is Nothing Then
                    trv1.Nodes.Add(tNode)
                Else
                    tt.Nodes.Add(tNode)
                End If
            Next
        Else
            For Each Node In t.Nodes
                tNode = New MytreeNode
                tNode.Text = Node.Text
                tNode.Tag = Node.Tag
                tNode.ImageIndex = Node.ImageIndex
                tNode.SelectedImageIndex = Node.SelectedImageIndex
                tNode.TrClone(Node)

                set_copy(Node, tNode, trv1, ProgTree)
                tNode.Checked = True

                If tt Is Nothing Then
                    trv1.Nodes.Add(tNode)
                Else
                    tt.Nodes.Add(tNode)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Walks every MDev in trv at every depth, parents first. For each device with no matching
    ''' entry anywhere in trv1, it adds a checked clone to the root of trv3, so trv3 is flat even
    ''' when unmatched devices are nested.
    ''' </summary>
    Private Sub compare_DevM(ByVal t As MDev, ByRef trv As TreeView, ByRef trv3 As TreeView, ByRef trv1 As TreeView)
        Dim tMyTreeNode As MDev
        Dim t1 As MDev
        If t Is Nothing Then
            For Each tMyTreeNode In trv.Nodes
                If compare_DevM1(Nothing, tMyTreeNode, trv1) = False Then
                    t1 = tMyTreeNode.Clone
                    t1.KodDevice = tMyTreeNode.KodDevice
                    t1.SKodDevice1 = tMyTreeNode.SKodDevice1
                    t1.SType = tMyTreeNode.SType
                    t1.SModel = tMyTreeNode.SModel
                    t1.SSerNom = tMyTreeNode.SSerNom
                    t1.SNote = tMyTreeNode.SNote
                    ' ttt keeps the original device, so the flat copy can be traced back to its
                    ' place in trv.
                    t1.ttt = tMyTreeNode
                    ' Any children the clone carries are dropped, so nested devices appear only as
                    ' their own entries. For example, an unmatched case that holds an unmatched
                    ' drive gives two sibling roots in trv3.
                    If t1.GetNodeCount(False) > 0 Then t1.Nodes.Clear()
                    t1.Checked = True
                    trv3.Nodes.Add(t1)
                End If
                ' Recursion runs whether or not the device matched, so the children of a matched
                ' device are still checked one by one.
                compare_DevM(tMyTreeNode, trv, trv3, trv1)
            Next
        Else
            For Each tMyTreeNode In t.Nodes
                If compare_DevM1(Nothing, tMyTreeNode, trv1) = False Then
                    t1 = CType(tMyTreeNode.Clone, MDev)
                    t1.KodDevice = tMyTreeNode.KodDevice
                    t1.SKodDevice1 = tMyTreeNode.SKodDevice1
                    t1.SType = tMyTreeNode.SType
                    t1.SModel = tMyTreeNode.SModel
                    t1.SSerNom = tMyTreeNode.SSerNom
                    t1.SNote = tMyTreeNode.SNote
                    t1.ttt = tMyTreeNode
                    If t1.GetNodeCount(False) > 0 Then t1.Nodes.Clear()

                    t1.Checked = True
                    trv3.Nodes.Add(t1)

                End If

                compare_DevM(tMyTreeNode, trv, trv3, trv1)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns True if any MytreeNode in trv1, or under t, matches device t1 at any depth. The
    ''' search is depth-first and stops at the first match.
    ''' </summary>
    Private Function compare_DevM1(ByVal t As MytreeNode, ByVal t1 As MDev, ByRef trv1 As TreeView) As Boolean
        Dim tMyTreeNode As MytreeNode
        If t Is Nothing Then
            For Each tMyTreeNode In trv1.Nodes
                ' A match needs equal type and model names after upper-casing and trimming, so '
                ' pc ' equals 'PC'. Serial number and note count only when SEnableSn or
                ' SEnableNote is set; otherwise their IIf yields True.
                If t1.SType.ToUpper.Trim = tMyTreeNode.NameType.ToUpper.Trim And _
                    t1.SModel.ToUpper.Trim = tMyTreeNode.NameModel.ToUpper.Trim _
                    AndAlso (IIf(SEnableSn, t1.SSerNom.ToUpper.Trim = tMyTreeNode.SerNom.ToUpper.Trim, True) _
                    And IIf(SEnableNote, t1.SNote.ToUpper.Trim = tMyTreeNode.Note.ToUpper.Trim, True)) Then
                    Return True
                Else
                    ' A node that does not match is searched through its descendants before the
                    ' loop moves on to its next sibling.
                    If compare_DevM1(tMyTreeNode, t1, trv1) = True Then Return True
                End If
            Next
        Else
            For Each tMyTreeNode In t.Nodes
                If t1.SType.ToUpper.Trim = tMyTreeNode.NameType.ToUpper.Trim And _
                        t1.SModel.ToUpper.Trim = tMyTreeNode.NameModel.ToUpper.Trim _
                        AndAlso (IIf(SEnableSn, t1.SSerNom.ToUpper.Trim = tMyTreeNode.SerNom.ToUpper.Trim, True) _
                        And IIf(SEnableNote, t1.SNote.ToUpper.Trim = tMyTreeNode.Note.ToUpper.Trim, True)) Then
                    Return True
                Else
                    If compare_DevM1(tMyTreeNode, t1, trv1) = True Then Return True
                End If
            Next

        End If
        Return False
    End Function

    ''' <summary>
    ''' Mirror of compare_DevM. It walks every entry of trv1, parents first, and adds to trv2 a
    ''' checked clone of each entry for which compare_Dev1 finds no device in trv, again as a flat
    ''' list.
    ''' </summary>
    Private Sub compare_Dev(ByRef t As MytreeNode, ByRef trv As TreeView, ByRef trv1 As TreeView, ByRef trv2 As TreeView, ByRef trv3 As TreeView)
        Dim t2 As MytreeNode
        Dim tMyTreeNode As MytreeNode
        Dim t1 As MDev
        If t Is Nothing Then
            For Each tMyTreeNode In trv1.Nodes
                t1 = Nothing
                ' On a match, compare_Dev1 writes the matched device into tMyTreeNode.tP and
                ' PKodDevice. This happens before the recursion below, so a matched parent's tP is
                ' already set when its children are examined.
                If compare_Dev1(t1, tMyTreeNode, trv) = False Then
                    t2 = CType(tMyTreeNode.Clone, MytreeNode)
                    t2.TrClone(tMyTreeNode)

                    ' An entry that had children is copied without them and is marked with Kompl
                    ' instead.
                    If t2.GetNodeCount(False) > 0 Then
                        t2.Nodes.Clear()
                        t2.Kompl = True
                    End If

                    t2.Checked = True
                    ' An unmatched child inherits its parent's tP and PKodDevice. For example, if
                    ' the parent entry matched device 12, the child gets PKodDevice 12. A root
                    ' entry clears tP and keeps whatever PKodDevice the clone carried.
                    If tMyTreeNode.Parent Is Nothing Then
                        t2.tP = Nothing
                    Else
                        t2.tP = CType(tMyTreeNode.Parent, MytreeNode).tP 'File1
                        t2.PKodDevice = CType(tMyTreeNode.Parent, MytreeNode).PKodDevice 'File1
                    End If

                    trv2.Nodes.Add(t2)

                End If
                compare_Dev(tMyTreeNode, trv, trv1, trv2, trv3)
            Next
        Else
            For Each tMyTreeNode In t.Nodes
                t1 = Nothing
                If compare_Dev1(t1, tMyTreeNode, trv) = False Then
                    t2 = CType(tMyTreeNode.Clone, MytreeNode)
                    t2.TrClone(tMyTreeNode)
                    If t2.GetNodeCount(False) > 0 Then

                        t2.Nodes.Clear()
                        t2.Kompl = True
                    End If
                    t2.Checked = True
                    If tMyTreeNode.Parent Is Nothing Then
                        t2.tP = Nothing
                    Else
                        t2.tP = CType(tMyTreeNode.Parent, MytreeNode).tP 'File1
                        t2.PKodDevice = CType(tMyTreeNode.Parent, MytreeNode).PKodDevice 'File1
                    End If
                    trv2.Nodes.Add(t2)

                End If

                compare_Dev(tMyTreeNode, trv, trv1, trv2, trv3)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Searches the MDev tree trv, or the children of t, depth-first for a device that matches
    ''' entry t1 by the same rules as compare_DevM1. On the first match it records that device and
    ''' its KodDevice on t1 and returns True.
    ''' </summary>
    Private Function compare_Dev1(ByRef t As MDev, ByRef t1 As MytreeNode, ByRef trv As TreeView) As Boolean
        Dim tK As MDev
        If t Is Nothing Then
            For Each tK In trv.Nodes
                If tK.SType.ToUpper.Trim = t1.NameType.ToUpper.Trim And _
                    tK.SModel.ToUpper.Trim = t1.NameModel.ToUpper.Trim _
                    AndAlso (IIf(SEnableSn, tK.SSerNom.ToUpper.Trim = t1.SerNom.ToUpper.Trim, True) _
                    And IIf(SEnableNote, tK.SNote.ToUpper.Trim = t1.Note.ToUpper.Trim, True)) Then
                    t1.tP = tK 'File1
                    t1.PKodDevice = tK.KodDevice 'File1
                    Return True
                Else
                    If compare_Dev1(tK, t1, trv) = True Then Return True
                End If
            Next
        Else
            For Each tK In t.Nodes
                If tK.SType.ToUpper.Trim = t1.NameType.ToUpper.Trim And _
                        tK.SModel.ToUpper.Trim = t1.NameModel.ToUpper.Trim _
                        AndAlso (IIf(SEnableSn, tK.SSerNom.ToUpper.Trim = t1.SerNom.ToUpper.Trim, True) _
                        And IIf(SEnableNote, tK.SNote.ToUpper.Trim = t1.Note.ToUpper.Trim, True)) Then
                    t1.tP = tK 'File1
                    t1.PKodDevice = tK.KodDevice 'File1

                    Return True
                Else
                    If compare_Dev1(tK, t1, trv) = True Then Return True
                End If
            Next

        End If
        Return False
    End Function

    ''' <summary>
    ''' Reloads tblDevice for one place, person and depot and rebuilds trv from it. Earlier rows are
    ''' dropped first, so the tree shows only this query.
    ''' </summary>
    Private Sub add_dev(ByRef trv As TreeView, ByRef KodPlace As String, ByRef KodPeople As String, ByRef KodDepot As String)
        ds.Tables("tblDevice").Rows.Clear()

        ' TypeOfVersion chooses the adapter. "0" uses daDev with positional ? placeholders, so the
        ' parameters must be added in the order place, people, depot. "1" uses daSQLDev with named
        ' parameters. Any other value leaves the table empty and trv cleared.
        If TypeOfVersion = "0" Then
            daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=? and tblDevice.fldKodPeople=? and tblDevice.fldKodDepot=? and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
            daDev.SelectCommand.Parameters.Clear()
            ' A Nothing code is sent as an empty string.
            daDev.SelectCommand.Parameters.AddWithValue("@KodPlace", If(KodPlace, ""))
            daDev.SelectCommand.Parameters.AddWithValue("@KodPeople", If(KodPeople, ""))
            daDev.SelectCommand.Parameters.AddWithValue("@KodDepot", If(KodDepot, ""))
            daDev.Fill(ds, "tblDevice")
            ' The parameters are cleared again after Fill, so the shared adapter carries none into
            ' its next use.
            daDev.SelectCommand.Parameters.Clear()

        End If
        If TypeOfVersion = "1" Then

            daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace=@KodPlace and tblDevice.fldKodPeople=@KodPeople and tblDevice.fldKodDepot=@KodDepot and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
            daSQLDev.SelectCommand.Parameters.Clear()
            daSQLDev.SelectCommand.Parameters.AddWithValue("@KodPlace", If(KodPlace, ""))
            daSQLDev.SelectCommand.Parameters.AddWithValue("@KodPeople", If(KodPeople, ""))
            daSQLDev.SelectCommand.Parameters.AddWithValue("@KodDepot", If(KodDepot, ""))
            daSQLDev.Fill(ds, "tblDevice")
            daSQLDev.SelectCommand.Parameters.Clear()

        End If
        If ds.Tables("tblDevice").Rows.Count > 0 Then
            trv.Nodes.Clear()
            ' "xxx" is the parent code of top-level devices, so building starts from them.
            add_compl(Nothing, "xxx", trv)
        Else
            trv.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Adds under t, or at the root of trv when t is Nothing, every tblDevice row whose
    ''' fldKodDevice1 equals fexp, sorted by type and then model name. It then recurses with each
    ''' row's fldKodDevice to attach that device's components.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String, ByRef trv As TreeView)
        Dim tNode As MDev
        Dim l_no As Integer
        Dim Fil(1500) As Byte
        Dim StrData, StrSort As String

        ' fldKodDevice1 holds the parent's code. For example, a row with fldKodDevice1 '5' is
        ' placed under the row whose fldKodDevice is 5.
        StrData = "fldKodDevice1 = '" + Trim(fexp) + "'"
        StrSort = "fldNameType, fldNameModel"
        Dim drr As DataRow() = ds.Tables("tblDevice").Select(StrData, StrSort, DataViewRowState.CurrentRows)
        If drr.Length > 0 Then
            For Each dr In drr
                tNode = New MDev
                tNode.SetString(dr)
                ' The model icon is decoded from the stored bytes and appended to iml, so its
                ' index is the last one in the image list.
                iml.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))
                tNode.ImageIndex = iml.Images.Count - 1
                tNode.SelectedImageIndex = iml.Images.Count - 1
                ' Children are attached before the node itself is added to the tree.
                add_compl(tNode, CType(dr("fldKodDevice"), String), trv)

                If t Is Nothing Then
                    trv.Nodes.Add(tNode)
                Else
                    t.Nodes.Add(tNode)
                End If
            Next
        End If

    End Sub

#End Region

End Class
