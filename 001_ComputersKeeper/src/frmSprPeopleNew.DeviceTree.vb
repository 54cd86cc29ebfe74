Imports System.Drawing.Printing

Imports System.IO
Imports System.Data.OleDb
Imports System.DateTime
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmSprPeopleNew
    Inherits parent

#Region "Функции работы с устройствами"
#Region "            ТВ-Работа с устройствами"
    ''' <summary>
    ''' Rebuilds trv1dev from dsDev. Users outside the Str_Name_Adm group get a filter that hides
    ''' devices of their group's firms and depots, and also other users' devices when PEnableShow is
    ''' False.
    ''' </summary>
    Private Sub add_dev()
        Dim StrFlt As String
        If dsDev.Tables(0).Rows.Count > 0 Then
            StrFlt = ""
            If NameGr <> Str_Name_Adm Then
                Dim ds As New DataSet
                ' TypeOfVersion "0" reads through OleDb and "1" through SqlClient. The two
                ' branches load the same two tables, and a null KodGr is sent as an empty string.
                If TypeOfVersion = "0" Then
                    Dim Cn As New OleDbConnection(S_Con)
                    Dim da As New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", Cn)
                    da.SelectCommand.Parameters.AddWithValue("?", If(KodGr, ""))
                    Dim cmB As New OleDbCommandBuilder(da)
                    da.Fill(ds, "tblGrFirm")
                    Dim da1 As New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", Cn)
                    da1.SelectCommand.Parameters.AddWithValue("?", If(KodGr, ""))
                    Dim cmB1 As New OleDbCommandBuilder(da1)
                    da1.Fill(ds, "tblGrDepot")
                End If
                If TypeOfVersion = "1" Then
                    Dim cn As New SqlClient.SqlConnection(S_Con1)
                    Dim da As New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@KodGr ", cn)
                    da.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, ""))
                    Dim cmB As New SqlClient.SqlCommandBuilder(da)
                    da.Fill(ds, "tblGrFirm")
                    Dim da1 As New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@KodGr ", cn)
                    da1.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, ""))
                    Dim cmB1 As New SqlClient.SqlCommandBuilder(da1)
                    da1.Fill(ds, "tblGrDepot")
                End If
                Dim dr As DataRow

                ' Each group firm or depot adds one inequality, joined by " and ". For example,
                ' firms A and B give " fldKodFirm<>'A'  and  fldKodFirm<>'B' ".
                For Each dr In ds.Tables("tblGrFirm").Rows
                    StrFlt = StrFlt + IIf(StrFlt <> "", " and ", "") + " fldKodFirm<>'" + dr("fldKodFirm") + "' "
                Next

                For Each dr In ds.Tables("tblGrDepot").Rows
                    StrFlt = StrFlt + IIf(StrFlt <> "", " and ", "") + " fldKodDepot<>'" + dr("fldKodDepot") + "' "
                Next

                If PEnableShow = False Then
                    StrFlt = StrFlt + IIf(StrFlt <> "", " and ", "") + " tblDevice.fldUser='" + UsName + "' "
                End If

                ' The leading " and " is needed because add_compl appends this text after its own
                ' parent-code condition. An empty filter stays empty.
                StrFlt = IIf(StrFlt <> "", " and ", "") + StrFlt
            End If

            ' The tree is cleared even when dsDev has no rows, so stale nodes never remain.
            ' BeginUpdate/EndUpdate suppress repainting while many nodes are added.
            trv1dev.Nodes.Clear()
            trv1dev.BeginUpdate()
            add_compl(Nothing, "xxx", StrFlt)
            trv1dev.EndUpdate()
        Else
            trv1dev.Nodes.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Recursive builder. It selects the rows whose fldKodDevice1 equals fexp, and for each row it
    ''' builds the whole subtree before attaching it to t, or to the tree root when t is Nothing.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String, ByVal f1 As String)
        Dim strfilter As String, strsort As String
        Dim fimg(1500) As Byte
        ' f1 is either empty or starts with " and ", so the result stays one valid
        ' DataTable.Select expression.
        strfilter = "fldKodDevice1 = '" & Trim$(fexp) & "' " & f1
        strsort = "fldNameType, fldNameModel"
        Dim dr1() As DataRow
        dr1 = dsDev.Tables(0).Select(strfilter, strsort, DataViewRowState.CurrentRows)
        If dr1.Length > 0 Then
            For Each dr In dr1
                Dim marr As New MDev
                marr.SetString(dr)
                ' Remembers the node whose code matches StrKodDeviceDev, so the previously chosen
                ' device can be found after the rebuild.
                If marr.KodDevice = StrKodDeviceDev Then
                    SelDev = marr
                End If
                ' Each device's model icon is read from the fldIcoModel bytes and appended to
                ' iml1Dev. The node then points at that last index for both its normal and
                ' selected image.
                iml1Dev.Images.Add(Image.FromStream(New MemoryStream(CType(dr.Item("fldIcoModel"), Byte()))))
                marr.ImageIndex = iml1Dev.Images.Count - 1
                marr.SelectedImageIndex = iml1Dev.Images.Count - 1
                ' The device's own fldKodDevice becomes the parent code for the next level, so the
                ' recursion descends one container level per call.
                add_compl(marr, dr.Item("fldKodDevice"), f1)
                If t Is Nothing Then
                    trv1dev.Nodes.Add(marr)
                Else
                    t.Nodes.Add(marr)
                End If
            Next
        End If
    End Sub

#End Region
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        add_device()
    End Sub
    ''' <summary>
    ''' Selects the node under the cursor on any mouse button, so later commands act on the node
    ''' that was clicked, which is also kept in mySelDev.
    ''' </summary>
    Private Sub trv1dev_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1dev.MouseDown
        mySelDev = Me.trv1dev.GetNodeAt(e.X, e.Y)
        If Not mySelDev Is Nothing Then
            trv1dev.SelectedNode = mySelDev
            trv1dev.Select()
        End If
    End Sub
    ''' <summary>
    ''' Takes checked devices out of their containers. The first pass saves the change and flags the
    ''' nodes. The second pass moves the flagged nodes to the tree root.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Dim myCount As Integer = 0
        Dim StartPl As Boolean = False
        Me.lsv1dev.Items.Clear()
        Dim myNextNode As MDev
        Dim mytNode As MDev
        For Each mytNode In Me.trv1dev.Nodes
            removeMDev(mytNode, myCount, StartPl)
        Next
        ' myCount counts checked nodes, including those refused for ownership. A nonzero count
        ' therefore means the tree has at least one root, so Nodes.Item(0) below exists.
        If myCount = 0 Then
            Me.lsv1dev.Items.Clear()
            addMessage("Нет устройств, помеченных на вывод из контейнера.")
        Else
            mytNode = CType(trv1dev.Nodes.Item(0), MDev)
            Do While Not mytNode Is Nothing
                ' NextNode is read before Remove, because after detaching, the node no longer
                ' leads to its old sibling.
                myNextNode = CType(mytNode.NextNode, MDev)
                If mytNode.SetRemove Then
                    mytNode.Remove()
                    ' Rows that were saved (SetDele False) get their flags reset and are
                    ' reattached at the root. Rows missing from the database (SetDele True) are
                    ' dropped from the tree. A re-added root node lands at the end and is visited
                    ' again with its flags already cleared.
                    If Not mytNode.SetDele Then
                        mytNode.SetDele = False
                        mytNode.SetRemove = False
                        Me.trv1dev.Nodes.Add(mytNode)
                    End If
                End If
                ' The subtree of the node is still walked after it moves. A checked descendant of
                ' a checked device therefore also ends up at the root, not under its parent.
                removeNode1(mytNode)
                mytNode = myNextNode
            Loop
        End If
    End Sub
    Private Sub addMessage(ByVal ss As String)
        Dim ss1(1) As String
        ss1(0) = ss
        ' Image index 0 of the list view's image list marks every message line.
        Me.lsv1dev.Items.Add(ss, 0)
    End Sub

    ''' <summary>
    ''' Same detach-and-reattach walk as in Button40_Click, applied to the children of tt at every
    ''' depth, always reattaching at the tree root.
    ''' </summary>
    Private Sub removeNode1(ByRef tt As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim myNextNode As MDev
            Dim mytNode As MDev = tt.Nodes.Item(0)
            Do While Not mytNode Is Nothing
                myNextNode = CType(mytNode.NextNode, MDev)
                If mytNode.SetRemove Then
                    mytNode.Remove()
                    If Not mytNode.SetDele Then
                        mytNode.SetDele = False
                        mytNode.SetRemove = False
                        Me.trv1dev.Nodes.Add(mytNode)
                    End If
                End If
                removeNode1(mytNode)
                mytNode = myNextNode
            Loop
        End If
    End Sub
    ''' <summary>
    ''' First pass of "take out". k counts checked nodes across the whole walk. startP is ByRef, so
    ''' the placement dialog appears only for the first device actually saved, and every later
    ''' device reuses those answers.
    ''' </summary>
    Private Sub removeMDev(ByRef t As MDev, ByRef k As Integer, ByRef startP As Boolean)
        If t.Checked Then
            k = k + 1
            ' Outside the admin group, and without PEnableMod, a device whose owner differs from
            ' UsName (compared trimmed and case-insensitive) is refused but still counted.
            If ((NameGr <> Str_Name_Adm) And (Not PEnableMod) And (t.User.ToUpper.Trim <> UsName.ToUpper.Trim)) Then
                addMessage(t.Text & " - не может быть обработано, т.к. данные принадлежат другому пользователю.")
            ElseIf t.SKodDevice1 <> "xxx" Then
                Dim krFrmp As frmShowPlacing
                Try
                    ' dsDev is emptied so Tables(0) holds only this device's freshly read row.
                    ' After the walk it no longer holds the full list add_compl read from. Errors
                    ' from Clear are ignored.
                    dsDev.Clear()
                Catch exd As Exception
                End Try
                If TypeOfVersion = "0" Then
                    daDev.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice='" & Replace(t.KodDevice, "'", "''") & "' "
                    daDev.Fill(dsDev)
                End If
                If TypeOfVersion = "1" Then
                    daSQLDev.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice='" & Replace(t.KodDevice, "'", "''") & "' "
                    daSQLDev.Fill(dsDev, "tblDevice")
                End If
                If dsDev.Tables(0).Rows.Count > 0 Then
                    ' dr is not declared in this method, so the row is kept in a variable shared
                    ' outside it.
                    dr = dsDev.Tables(0).Rows(0)

                    If startP = False Then
                        StrShowDatePlacing = dr.Item("fldDatePlacing")
                        StrShowFioPlacing = dr.Item("fldFioPlacing")
                        StrShowKodPlacing = dr.Item("fldKodPlacing")
                        StrShowKodState = dr.Item("fldKodState")
                        StrShowLiquidate = dr.Item("fldLiquidate")
                        StrShowKodLiquidate = dr.Item("fldKodLiquidate")
                        StrShowNote = dr.Item("fldNote")
                        startP = True
                        krFrmp = New frmShowPlacing()
                        krFrmp.ShowDialog(Me)
                        StrShowDatePlacingF = StrShowDatePlacing
                        StrShowFioPlacingF = StrShowFioPlacing
                        StrShowKodPlacingF = StrShowKodPlacing
                        StrShowKodStateF = StrShowKodState
                        StrShowLiquidateF = StrShowLiquidate
                        StrShowKodLiquidateF = StrShowKodLiquidate
                        StrShowNoteF = StrShowNote

                        EShowDatePlacingF = EShowDatePlacing
                        EShowFioPlacingF = EShowFioPlacing
                        EShowKodPlacingF = EShowKodPlacing
                        EShowKodStateF = EShowKodState
                        EShowLiquidateF = EShowLiquidate
                        EShowKodLiquidateF = EShowKodLiquidate
                        EShowNoteF = EShowNote
                    End If

                    dr.Item("fldKodDevice1") = "xxx"

                    If EShowDatePlacingF Then
                        dr.Item("fldDatePlacing") = StrShowDatePlacingF
                    End If
                    If EShowFioPlacingF Then
                        dr.Item("fldFioPlacing") = StrShowFioPlacingF
                    End If
                    If EShowKodPlacingF Then
                        dr.Item("fldKodPlacing") = StrShowKodPlacingF
                    End If
                    If EShowKodStateF Then
                        dr.Item("fldKodState") = StrShowKodStateF
                    End If
                    If EShowLiquidateF Then
                        dr.Item("fldLiquidate") = StrShowLiquidateF
                    End If
                    If EShowKodLiquidateF Then
                        dr.Item("fldKodLiquidate") = StrShowKodLiquidateF
                    End If
                    If EShowNoteF Then
                        dr.Item("fldNote") = StrShowNoteF
                    End If

                    ' update_table takes different arguments for the OleDb and SqlClient adapters.
                    ' Both calls save the row keyed by fldKodDevice.
                    If TypeOfVersion = "0" Then update_table(dsDev, daDev, "tblDevice", "fldKodDevice", dr, False, 1)
                    If TypeOfVersion = "1" Then update_table(dsDev, daSQLDev, "tblDevice", "fldKodDevice", dr, 1)
                    ' The node takes the saved values so its text matches the database without a
                    ' reload.
                    t.SKodDevice1 = "xxx"
                    t.SDatePlacing = dr.Item("fldDatePlacing")
                    t.SFioPlacing = dr.Item("fldFioPlacing")
                    t.SKodPlacing = dr.Item("fldKodPlacing")
                    t.SKodState = dr.Item("fldKodState")
                    t.SLiquiDate = dr.Item("fldLiquidate")
                    t.SKodLiquidate = dr.Item("fldKodLiquidate")
                    t.SNote = dr.Item("fldNote")
                    t.SetTxt()
                    t.SetRemove = True
                    t.SetDele = False
                Else
                    ' No row with this code was found, so the node is flagged to be dropped
                    ' instead of moved.
                    t.SetDele = True
                    t.SetRemove = True
                End If
            End If
        End If
        Dim chNode As MDev
        ' Children are visited whether or not the parent was checked, so checked devices at any
        ' depth are found.
        For Each chNode In t.Nodes
            removeMDev(chNode, k, startP)
        Next
    End Sub
    ''' <summary>
    ''' Puts checked devices into the selected device. It uses the same two passes as
    ''' Button40_Click, except that nodes are reattached under the target selT, not at the root.
    ''' </summary>
    Private Sub item_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click
        Dim myCount As Integer = 0
        Dim selT As MDev
        Dim StartPl As Boolean = False
        Me.lsv1dev.Items.Clear()
        Dim myNextNode As MDev
        Dim mytNode As MDev
        If Not trv1dev.SelectedNode Is Nothing Then
            selT = CType(trv1dev.SelectedNode, MDev)
            ' Only devices whose SKompl is set may act as containers.
            If Not selT.SKompl Then
                addMessage(selT.Text & " - Устройство не может содержать коплектующие.")
                Exit Sub
            End If
            ' Neither the target nor any of its parents may be checked, or a device would be moved
            ' into itself or into one of its own components.
            Dim ancT As TreeNode = selT.Parent
            Do While Not ancT Is Nothing
                If ancT.Checked Then Exit Do
                ancT = ancT.Parent
            Loop
            If Not selT.Checked AndAlso ancT Is Nothing Then
                For Each mytNode In Me.trv1dev.Nodes
                    inmoveMDev(mytNode, myCount, StartPl, selT.KodDevice)
                Next
                If myCount = 0 Then
                    Me.lsv1dev.Items.Clear()
                    addMessage("Нет устройств, помеченных на добавление в контейнер.")
                Else
                    ' Both passes can run only after the target and its ancestors pass the checks
                    ' above.
                    mytNode = CType(trv1dev.Nodes.Item(0), MDev)
                    Do While Not mytNode Is Nothing
                        myNextNode = CType(mytNode.NextNode, MDev)
                        If mytNode.SetRemove Then
                            mytNode.Remove()
                            If Not mytNode.SetDele Then
                                mytNode.SetDele = False
                                mytNode.SetRemove = False
                                selT.Nodes.Add(mytNode)
                            End If
                        End If
                        removeNode2(mytNode, selT)
                        mytNode = myNextNode
                    Loop
                End If
            Else
                Me.lsv1dev.Items.Clear()
                addMessage(selT.Text & " - Не может быть контейнером, т.к. оно помечено для включения в контейнер.")
            End If
        Else
            Me.lsv1dev.Items.Clear()
            addMessage("Не выбрано устройство, которое будет контейнером.")
        End If
    End Sub
    ''' <summary>
    ''' Same as removeMDev, but writes Kod as the new parent code. It has no skip for devices
    ''' already under that parent, so they are saved again.
    ''' </summary>
    Private Sub inmoveMDev(ByRef t As MDev, ByRef k As Integer, ByRef startP As Boolean, ByRef Kod As String)
        If t.Checked Then
            k = k + 1
            If ((NameGr <> Str_Name_Adm) And (Not PEnableMod) And (t.User.ToUpper.Trim <> UsName.ToUpper.Trim)) Then
                addMessage(t.Text & " - не может быть обработано, т.к. данные принадлежат другому пользователю.")
            Else
                Dim krFrmp As frmShowPlacing
                Try
                    dsDev.Clear()
                Catch exd As Exception
                End Try
                If TypeOfVersion = "0" Then
                    daDev.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice='" & Replace(t.KodDevice, "'", "''") & "' "
                    daDev.Fill(dsDev)
                End If
                If TypeOfVersion = "1" Then
                    daSQLDev.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice='" & Replace(t.KodDevice, "'", "''") & "' "
                    daSQLDev.Fill(dsDev, "tblDevice")
                End If

                If dsDev.Tables(0).Rows.Count > 0 Then
                    dr = dsDev.Tables(0).Rows(0)

                    If startP = False Then
                        StrShowDatePlacing = dr.Item("fldDatePlacing")
                        StrShowFioPlacing = dr.Item("fldFioPlacing")
                        StrShowKodPlacing = dr.Item("fldKodPlacing")
                        StrShowKodState = dr.Item("fldKodState")
                        StrShowLiquidate = dr.Item("fldLiquidate")
                        StrShowKodLiquidate = dr.Item("fldKodLiquidate")
                        StrShowNote = dr.Item("fldNote")
                        startP = True
                        krFrmp = New frmShowPlacing()
                        krFrmp.ShowDialog(Me)
                        StrShowDatePlacingF = StrShowDatePlacing
                        StrShowFioPlacingF = StrShowFioPlacing
                        StrShowKodPlacingF = StrShowKodPlacing
                        StrShowKodStateF = StrShowKodState
                        StrShowLiquidateF = StrShowLiquidate
                        StrShowKodLiquidateF = StrShowKodLiquidate
                        StrShowNoteF = StrShowNote

                        EShowDatePlacingF = EShowDatePlacing
                        EShowFioPlacingF = EShowFioPlacing
                        EShowKodPlacingF = EShowKodPlacing
                        EShowKodStateF = EShowKodState
                        EShowLiquidateF = EShowLiquidate
                        EShowKodLiquidateF = EShowKodLiquidate
                        EShowNoteF = EShowNote
                    End If

                    ' Kod is the target container's KodDevice, so add_compl will later list this
                    ' device under that container.
                    dr.Item("fldKodDevice1") = Kod
                    If EShowDatePlacingF Then
                        dr.Item("fldDatePlacing") = StrShowDatePlacingF
                    End If
                    If EShowFioPlacingF Then
                        dr.Item("fldFioPlacing") = StrShowFioPlacingF
                    End If
                    If EShowKodPlacingF Then
                        dr.Item("fldKodPlacing") = StrShowKodPlacingF
                    End If
                    If EShowKodStateF Then
                        dr.Item("fldKodState") = StrShowKodStateF
                    End If
                    If EShowLiquidateF Then
                        dr.Item("fldLiquidate") = StrShowLiquidateF
                    End If
                    If EShowKodLiquidateF Then
                        dr.Item("fldKodLiquidate") = StrShowKodLiquidateF
                    End If
                    If EShowNoteF Then
                        dr.Item("fldNote") = StrShowNoteF
                    End If

                    If TypeOfVersion = "0" Then update_table(dsDev, daDev, "tblDevice", "fldKodDevice", dr, False, 1)
                    If TypeOfVersion = "1" Then update_table(dsDev, daSQLDev, "tblDevice", "fldKodDevice", dr, 1)
                    t.SKodDevice1 = (Kod)
                    t.SDatePlacing = dr.Item("fldDatePlacing")
                    t.SFioPlacing = dr.Item("fldFioPlacing")
                    t.SKodPlacing = dr.Item("fldKodPlacing")
                    t.SKodState = dr.Item("fldKodState")
                    t.SLiquiDate = dr.Item("fldLiquidate")
                    t.SKodLiquidate = dr.Item("fldKodLiquidate")
                    t.SNote = dr.Item("fldNote")
                    t.SetTxt()
                    t.SetRemove = True
                    t.SetDele = False
                Else
                    t.SetDele = True
                    t.SetRemove = True
                End If
            End If
        End If
        Dim chNode As MDev
        For Each chNode In t.Nodes
            inmoveMDev(chNode, k, startP, Kod)
        Next
    End Sub

    ''' <summary>
    ''' Same walk as removeNode1, but reattaches the flagged children under selT. Checked devices
    ''' nested inside other checked devices therefore become direct children of selT.
    ''' </summary>
    Private Sub removeNode2(ByRef tt As MDev, ByRef selT As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim myNextNode As MDev
            Dim mytNode As MDev = tt.Nodes.Item(0)
            Do While Not mytNode Is Nothing
                myNextNode = CType(mytNode.NextNode, MDev)
                If mytNode.SetRemove Then
                    mytNode.Remove()
                    If Not mytNode.SetDele Then
                        mytNode.SetDele = False
                        mytNode.SetRemove = False
                        selT.Nodes.Add(mytNode)
                    End If
                End If
                removeNode2(mytNode, selT)
                mytNode = myNextNode
            Loop
        End If
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        moveX(1)
    End Sub
#End Region
#Region "       Проверка всех"
    ''' <summary>
    ''' Unchecks only the top-level nodes, because the loop does not descend into child nodes.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim t As TreeNode
        For Each t In trv1dev.Nodes
            t.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Checks only the top-level nodes. Nested devices keep their current check state.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Dim t As TreeNode
        For Each t In trv1dev.Nodes
            t.Checked = True
        Next
    End Sub
#End Region
End Class
