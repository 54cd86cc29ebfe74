Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' Deletes the checked devices under t, components first, so a container whose checked
    ''' components all go can go too. The user is asked once per run: TrueDele records a yes,
    ''' DeviceNotDele a no. k counts the checked devices.
    ''' </summary>
    Private Sub deleMDev(ByVal cmd As Object, ByRef t As MDev, ByRef k As Integer, ByRef DeviceNotDele As Boolean, ByRef TrueDele As Boolean)
        ' Children are processed before their parent, so a container's checked components are
        ' already deleted when the component check below runs for the container.
        Dim chNode As MDev
        For Each chNode In t.Nodes
            deleMDev(cmd, chNode, k, DeviceNotDele, TrueDele)
        Next
        ' An unchecked node is neither counted nor deleted, but its children were still visited
        ' above.
        If Not t.Checked Then Exit Sub
        k = k + 1
        ' Once the user has refused, later checked devices are still counted in k but nothing more
        ' is deleted.
        If DeviceNotDele Then Exit Sub
        ' Outside the admin group and without PEnableMod, a user may delete only devices whose
        ' User matches their own name, ignoring case and surrounding spaces.
        If ((NameGr <> Str_Name_Adm) And (Not PEnableMod) And (t.User.ToUpper.Trim <> UsName.ToUpper.Trim)) Then
            addMessage(t.Text & " - не может быть обработано, т.к. данные принадлежат другому пользователю.")
            Exit Sub
        End If
        If Not TrueDele Then
            If MsgBox("Отмеченные устройства будут удалены. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") <> MsgBoxResult.Ok Then
                DeviceNotDele = True
                Exit Sub
            End If
            TrueDele = True
        End If
        ' SqlCommand takes the named placeholder and OleDb the positional "?". Each statement
        ' below uses p exactly once, so the single parameter serves all of them.
        Dim p As String = IIf(TypeOfVersion = "1", "@kod", "?")
        ' cmd is shared by the whole recursion, so the previous device's parameter is cleared
        ' first.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue(p, t.KodDevice)
        If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
        cmd.CommandText = "select fldKodDevice from tblDevice where fldKodDevice1=" & p
        If Not cmd.ExecuteScalar Is Nothing Then
            addMessage(t.Text & " - не может быть удалено, т.к. есть комплектующие.")
            Exit Sub
        End If
        cmd.CommandText = "select fldKodDevice from tblMotionOutlay where fldKodDevice=" & p
        If Not cmd.ExecuteScalar Is Nothing Then
            addMessage(t.Text & " - не может быть удалено, т.к. у устройства есть товары.")
            Exit Sub
        End If
        ' History rows go before the device row, so no history is left behind for a removed
        ' device.
        For Each tbl As String In New String() {"tblHistoryService", "tblHistoryMove", "tblDevice"}
            cmd.CommandText = "delete from " & tbl & " where fldKodDevice=" & p
            cmd.ExecuteNonQuery()
        Next
        ' The node is only marked. It still sits in the Nodes collection the caller's For Each is
        ' walking, and removeNode detaches it afterwards.
        t.SetDele = True
    End Sub

    ''' <summary>
    ''' Second pass of the deletion: drops the deleted descendants of tt from the tree.
    ''' </summary>
    Private Sub removeNode(ByRef tt As MDev)
        ' tt itself is never removed here, only nodes below it.
        If tt.GetNodeCount(False) > 0 Then
            Dim myNextNode As MDev
            Dim mytNode As MDev = tt.Nodes.Item(0)
            Do While Not mytNode Is Nothing
                ' The next sibling is taken before any Remove, because a detached node no longer
                ' leads to its former sibling.
                myNextNode = CType(mytNode.NextNode, MDev)
                ' A deleted node leaves with its whole subtree, so its descendants are not
                ' visited.
                If mytNode.SetDele Then
                    mytNode.Remove()
                Else
                    removeNode(mytNode)
                End If
                mytNode = myNextNode
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected organisation, division, section, employee, workplace or depot, when
    ''' nothing refers to it (the checks of frmSprFirm, frmSprShop, frmSprSite, frmSprPeople and
    ''' frmSprDepot). The last organisation and the last depot stay.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If trv1.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv1.SelectedNode
        Dim tbl As String = "", fld As String = "", kod As String = ""
        Dim refs() As String = New String() {}
        ' As in refrLock, the last key other than "xxx" tells what the node is.
        If t.KodFirm <> "xxx" Then tbl = "tblSprFirm" : fld = "fldKodFirm" : kod = t.KodFirm : refs = New String() {"tblSprShop.fldKodFirm", "tblDevice.fldKodPayer"}
        If t.KodShop <> "xxx" Then tbl = "tblSprShop" : fld = "fldKodShop" : kod = t.KodShop : refs = New String() {"tblSite.fldKodShop"}
        If t.KodSite <> "xxx" Then tbl = "tblSite" : fld = "fldKodSite" : kod = t.KodSite : refs = New String() {"tblSprPlace.fldKodSite", "tblSprPeople.fldKodSite"}
        If t.KodPeople <> "xxx" Then tbl = "tblSprPeople" : fld = "fldKodPeople" : kod = t.KodPeople : refs = New String() {"tblDevice.fldKodPeople", "tblMotionOutlay.fldKodPeople"}
        If t.KodPlace <> "xxx" Then tbl = "tblSprPlace" : fld = "fldKodPlace" : kod = t.KodPlace : refs = New String() {"tblDevice.fldKodPlace", "tblMotionOutlay.fldKodPlace"}
        If t.KodDepot <> "xxx" Then tbl = "tblSprDepot" : fld = "fldKodDepot" : kod = t.KodDepot : refs = New String() {"tblDevice.fldKodDepot", "tblMotionOutlay.fldKodDepot"}
        ' A node whose keys are all "xxx" leaves tbl empty and nothing happens.
        If tbl = "" Then Exit Sub
        If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") <> MsgBoxResult.Ok Then Exit Sub

        Dim p As String = IIf(TypeOfVersion = "1", "@kod", "?")
        Dim cmd As Object
        If TypeOfVersion = "1" Then
            cmd = New SqlCommand("", cSQL)
        Else
            cmd = New OleDbCommand("", c)
        End If
        cmd.Parameters.AddWithValue(p, kod)
        If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
        ' This looks for any other row in the same table.
        cmd.CommandText = "select " & fld & " from " & tbl & " where " & fld & "<>" & p
        ' For an organisation or depot, finding no other row means this is the last one, so it
        ' counts as busy. AndAlso skips the query for every other table.
        Dim busy As Boolean = (tbl = "tblSprFirm" Or tbl = "tblSprDepot") AndAlso cmd.ExecuteScalar Is Nothing
        For Each rf As String In refs
            ' Each reference is "table.column", split on the dot.
            cmd.CommandText = "select * from " & rf.Split("."c)(0) & " where " & rf.Split("."c)(1) & "=" & p
            ' After the first hit, OrElse skips the remaining queries.
            busy = busy OrElse Not cmd.ExecuteScalar Is Nothing
        Next
        If busy Then
            MsgBox("Запись не может быть удалена, пока на неё есть ссылки.", MsgBoxStyle.Exclamation, "Внимание ...")
            Exit Sub
        End If
        cmd.CommandText = "delete from " & tbl & " where " & fld & "=" & p
        cmd.ExecuteNonQuery()
        ' The tree node is removed only after the database delete has run.
        t.Remove()
    End Sub

End Class
