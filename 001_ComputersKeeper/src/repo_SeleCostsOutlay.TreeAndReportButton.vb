' Builds a two-level checklist tree of outlay types and their models from records that match the
' form's date range and combo-box filters, then turns the checked nodes into a SQL condition and
' opens a report form. init_tree assembles the payer, additional-attribute and filter-mode
' conditions and runs one query for types and one for models into the shared dataset. It uses
' either the OleDb or the SqlClient adapters, chosen by TypeOfVersion, and then builds icon nodes
' from the two tables. Button1_Click folds the checked nodes into the shared s_where field.
' init_form then prepends the same combo filters, copies the date pickers into the shared date
' fields and shows a new repo_CostsOutlay child. s_where is cleared only after that form has been
' shown.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class repo_SeleCostsOutlay
    Inherits parent

    ''' <summary>
    ''' Rebuilds the tree from scratch on each call, so any checks the user made are lost.
    ''' </summary>
    Private Sub init_tree()
        Dim s_where_i As String
        ' A selection must exist, because Items(-1) throws. When the chosen text is not s, the
        ' payer code is taken from arr_Payer at the same index, so arr_Payer must stay
        ' index-aligned with cmbPayer.Items.
        s_where_i = cmbPayer.Items(cmbPayer.SelectedIndex)
        If s_where_i <> s Then
            ' Doubling single quotes keeps a code containing an apostrophe inside the SQL literal.
            s_where_i = " and tblArrivalOutlay.fldKodPayer= '" & Replace(arr_Payer(cmbPayer.SelectedIndex), "'", "''") & "' "
        Else
            s_where_i = ""
        End If

        Dim s_where_add As String
        s_where_add = cmbAdd.Items(cmbAdd.SelectedIndex)
        If s_where_add <> s Then
            ' Unlike the payer filter, this matches on the displayed name itself rather than on a
            ' code array.
            s_where_add = " AND tblSprDop.fldNameDop= '" & Replace(s_where_add, "'", "''") & "' "
        Else
            s_where_add = ""
        End If

        Dim s_where_DepDev As String = ""
        ' If the selected text matches none of the cases, s_where_DepDev keeps its empty default
        ' and no movement filter is applied.
        Select Case cmbFilter.Items(cmbFilter.SelectedIndex).ToString()
            Case s
                s_where_DepDev = ""
            Case ss
                s_where_DepDev = " and tblMotionOutlay.fldKodPlace='xxx' and tblMotionOutlay.fldKodPeople='xxx' and tblMotionOutlay.fldKodDevice='xxx' and tblMotionOutlay.fldKodDepot<>'xxx' "
            Case sss
                s_where_DepDev = " and tblMotionOutlay.fldKodDepot='xxx' "
        End Select

        Dim iDeapartment, ySubDepDevice, yStreet As TreeNode
        Dim tmp, lChild As String
        Dim i As Integer
        ' Node image indexes are positions in iml1, so the tree and the image list are cleared
        ' together to keep the indexes in step. Clearing the table drops rows left from the
        ' previous filter.
        trv1.Nodes.Clear()
        iml1.Images.Clear()
        Ds_repo_SeleCostsOutlay1.tblTypeOutlay.Clear()

        ' With the start date unchecked, d_Def is used as the lower bound instead of a picker
        ' value.
        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then DirectCast(Me.sdaType.SelectCommand.Parameters.Item("fldDate"), System.Data.OleDb.OleDbParameter).Value = txt_d_x1.Value.ToShortDateString
            ' The SqlClient branch round-trips through a short date string, which drops the time
            ' of day. A picker value of 15:30 on some day becomes midnight of that day.
            If TypeOfVersion = "1" Then DirectCast(Me.sdaSQLType.SelectCommand.Parameters.Item("@fldDate"), System.Data.SqlClient.SqlParameter).Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then Me.sdaType.SelectCommand.Parameters.Item("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then Me.sdaSQLType.SelectCommand.Parameters.Item("@fldDate").Value = d_Def
        End If


        ' OleDb uses positional ? markers, so the parameters must sit in the collection in the
        ' order fldDate then fldDate1 to match the WHERE clause.
        If TypeOfVersion = "0" Then
            DirectCast(Me.sdaType.SelectCommand.Parameters.Item("fldDate1"), System.Data.OleDb.OleDbParameter).Value = txt_d_x2.Value.ToShortDateString


            ' distinctrow collapses the many movement rows per type into one row per type. The
            ' filter fragments are appended after the date range, and each one starts with its own
            ' "and".
            Me.sdaType.SelectCommand.CommandText = _
                "SELECT distinctrow tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldKodTypeOutlay, " & _
                "tblTypeOutlay.fldIcoTypeOutlay FROM " & _
                "((tblMotionOutlay INNER JOIN tblArrivalOutlay ON " & _
                "tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " & _
                "WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & _
                s_where_i & s_where_add & s_where_DepDev & _
                " ORDER BY tblTypeOutlay.fldNameTypeOutlay"

            ' This call names no table and relies on the adapter's own mapping, whereas the
            ' SqlClient branch names tblTypeOutlay explicitly.
            Me.sdaType.Fill(Me.Ds_repo_SeleCostsOutlay1)
        End If

        If TypeOfVersion = "1" Then

            DirectCast(Me.sdaSQLType.SelectCommand.Parameters.Item("@fldDate1"), System.Data.SqlClient.SqlParameter).Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)

            ' The SqlClient form gets one row per type through an IN subquery instead of a
            ' distinct join. Its parameters are named, so their order does not matter.
            Me.sdaSQLType.SelectCommand.CommandText = "SELECT fldNameTypeOutlay, fldKodTypeOutlay, fldIcoTypeOutlay FROM tblTypeOutlay WHERE (fldKodTypeOutlay IN " & _
                "(SELECT tblArrivalOutlay.fldKodTypeOutlay " & _
                "FROM tblMotionOutlay INNER JOIN tblArrivalOutlay " & _
                "ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " & _
                "WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND " & _
                    "(tblArrivalOutlay.fldDate <= @fldDate1) " & s_where_i & s_where_add & s_where_DepDev & _
                " )) ORDER BY tblTypeOutlay.fldNameTypeOutlay"

            Me.sdaSQLType.Fill(Me.Ds_repo_SeleCostsOutlay1, "tblTypeOutlay")

        End If

        ' Cleared for the same reason as tblTypeOutlay: stale model rows would otherwise show up
        ' under the new filter.
        Ds_repo_SeleCostsOutlay1.tblModelOutlay.Clear()


        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then DirectCast(Me.sdaModel.SelectCommand.Parameters.Item("fldDate"), System.Data.OleDb.OleDbParameter).Value = txt_d_x1.Value.ToShortDateString
            If TypeOfVersion = "1" Then DirectCast(Me.sdaSQLModel.SelectCommand.Parameters.Item("@fldDate"), System.Data.SqlClient.SqlParameter).Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then Me.sdaModel.SelectCommand.Parameters.Item("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then Me.sdaSQLModel.SelectCommand.Parameters.Item("@fldDate").Value = d_Def
        End If


        If TypeOfVersion = "0" Then
            DirectCast(Me.sdaModel.SelectCommand.Parameters.Item("fldDate1"), System.Data.OleDb.OleDbParameter).Value = txt_d_x2.Value.ToShortDateString


            ' fldKodTypeOutlay is selected so each model can later be attached to its type node.
            Me.sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblModelOutlay.fldKodTypeOutlay, tblModelOutlay.fldNameModelOutlay, " & _
                "tblModelOutlay.fldIcoModelOutlay FROM (((tblMotionOutlay INNER JOIN tblArrivalOutlay ON " & _
                "tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN " & _
                "tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " & _
                "WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & _
                s_where_i & s_where_add & s_where_DepDev & _
                " ORDER BY tblModelOutlay.fldNameModelOutlay"

            Me.sdaModel.Fill(Me.Ds_repo_SeleCostsOutlay1)
        End If


        If TypeOfVersion = "1" Then

            DirectCast(Me.sdaSQLModel.SelectCommand.Parameters.Item("@fldDate1"), System.Data.SqlClient.SqlParameter).Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)

            ' This query filters models by their own code through the subquery and does not join
            ' tblTypeOutlay.
            Me.sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay FROM tblModelOutlay WHERE (fldKodModelOutlay IN " & _
                "(SELECT tblArrivalOutlay.fldKodModelOutlay " & _
                "FROM tblMotionOutlay INNER JOIN tblArrivalOutlay " & _
                "ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd " & _
                "WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND " & _
                    "(tblArrivalOutlay.fldDate <= @fldDate1) " & s_where_i & s_where_add & s_where_DepDev & _
                " )) ORDER BY tblModelOutlay.fldNameModelOutlay"


            Me.sdaSQLModel.Fill(Me.Ds_repo_SeleCostsOutlay1, "tblModelOutlay")

        End If


        ' Each icon is appended just before its node is created, so Count - 1 is that node's icon.
        ' For example, the first type gets index 0, its two models get 1 and 2, and the next type
        ' gets 3.
        If Ds_repo_SeleCostsOutlay1.tblTypeOutlay.Count > 0 Then
            For Each iDepartmentrow As DataRow In Ds_repo_SeleCostsOutlay1.tblTypeOutlay.Rows
                ' The icon column must hold image bytes; a null or non-image value makes the cast
                ' or FromStream throw.
                iml1.Images.Add(Bitmap.FromStream(New MemoryStream(CType(iDepartmentrow.Item("fldIcoTypeOutlay"), Byte()))))
                iDeapartment = New TreeNode(iDepartmentrow.Item("fldNameTypeOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' The type code is placed inside quotes in a DataTable.Select expression. The
                ' matching models come back sorted by name in the shared drarray field.
                tmp = "fldKodTypeOutlay = '" + iDepartmentrow.Item("fldKodTypeOutlay") + "'"
                lChild = "fldNameModelOutlay"

                drarray = Ds_repo_SeleCostsOutlay1.tblModelOutlay.Select(tmp, lChild, DataViewRowState.CurrentRows)


                ' A type with no matching models is still added, as a leaf with no children.
                If drarray.Length > 0 Then

                    For Each lrow As DataRow In drarray
                        iml1.Images.Add(Bitmap.FromStream(New MemoryStream(CType(lrow.Item("fldIcoModelOutlay"), Byte()))))
                        yStreet = New TreeNode(lrow.Item("fldNameModelOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        iDeapartment.Nodes.Add(yStreet)
                    Next
                End If
                trv1.Nodes.Add(iDeapartment)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Changing the filter mode requeries and rebuilds the tree at once.
    ''' </summary>
    Private Sub cmbFilter_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFilter.SelectedValueChanged
        init_tree()
    End Sub

    ''' <summary>
    ''' Folds the checks into OR-ed groups, one per type. Checking type A with models m1 and m2,
    ''' type B alone, and only model m3 under an unchecked type C gives ((type='A') and (m1 or m2))
    ''' or type='B' or (m3).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GetNodeCount(True) counts children too, so the message appears only when the tree has no
        ' nodes at all.
        If trv1.GetNodeCount(True) > 0 Then ' проверка на наличие записей 
            Dim a As String = Nothing
            strWhere = ""
            Dim multSearchDep3, multSearchDep5 As Boolean
            multSearchDep3 = False
            multSearchDep5 = False
            Dim temp As String = ""
            Dim s_or1 As String
            Dim s3 As String
            Dim n_checked_Node_2 As Integer
            If trv1.GetNodeCount(False) > 0 Then
                Dim n_checked_Node_1 = 0
                Dim countAllCheckedNodes As Integer = 0 ' Общее количество чекнутых нодов
                Dim i As Integer ' Для перебора всех Тип Нодов
                Dim j As Integer
                For i = 0 To trv1.GetNodeCount(False) - 1
                    s3 = ""
                    a = ""
                    n_checked_Node_2 = 0
                    If trv1.Nodes(i).Checked Then

                        n_checked_Node_1 = n_checked_Node_1 + 1 'Количество чекнутых Тип нодов
                        countAllCheckedNodes = countAllCheckedNodes + 1

                        s3 = s3 + " tblTypeOutlay.fldNameTypeOutlay='" + Replace(trv1.Nodes(i).Text, "'", "''") + "'"
                    End If
                    If trv1.Nodes(i).GetNodeCount(False) > 0 Then 'Перебираем Модели
                        a = ""
                        n_checked_Node_2 = 0
                        Dim y As Integer
                        For y = 0 To trv1.Nodes(i).GetNodeCount(False) - 1 'пербираем все элементы в раскладке
                            If trv1.Nodes(i).Nodes(y).Checked Then
                                n_checked_Node_2 = n_checked_Node_2 + 1
                                countAllCheckedNodes = countAllCheckedNodes + 1
                                If n_checked_Node_2 <= 1 Then
                                    a = a + " tblModelOutlay.fldNameModelOutlay='" + Replace(trv1.Nodes(i).Nodes(y).Text, "'", "''") + "'"
                                Else
                                    a = a + " or tblModelOutlay.fldNameModelOutlay='" + Replace(trv1.Nodes(i).Nodes(y).Text, "'", "''") + "'"
                                End If
                            End If
                        Next y
                    End If
                    ' n_checked_Node_1 counts checked types across the whole loop, so " or " is
                    ' chosen from the second checked type onward.
                    Select Case n_checked_Node_1
                        Case Is <= 1
                            s_or1 = ""
                        Case Else
                            s_or1 = " or "
                    End Select
                    If Len(s3) > 0 And Len(a) > 0 Then
                        'Set SQl statement
                        If Trim(temp).Length > 0 And Trim(s_or1).Length = 0 Then
                            s_or1 = " or "
                        End If
                        temp = temp + s_or1 + "((" + s3 + ") and (" + a + "))"

                    End If

                    ' Once any earlier node was checked, temp may already hold text, so the next
                    ' fragment needs " or ".
                    If n_checked_Node_1 <= 1 And countAllCheckedNodes > 1 Then
                        s_or1 = " or "
                    End If
                    ' The blank connector matters only while temp is still empty; otherwise the
                    ' check below turns it back into " or ".
                    If n_checked_Node_1 < 1 And n_checked_Node_2 > 1 Then
                        s_or1 = " "
                    End If
                    If Len(s3) > 0 And Len(a) = 0 Then
                        temp = temp + s_or1 + s3
                    End If
                    If Len(s3) = 0 And Len(a) > 0 Then
                        If Trim(temp).Length > 0 And Trim(s_or1).Length = 0 Then
                            s_or1 = " or "
                        End If
                        temp = temp + s_or1 + "(" + a + ") "
                    End If
                Next i
            End If
            ' Nothing checked leaves s_where empty, so the report is not narrowed by type or
            ' model.
            s_where = temp
            If s_where.Trim() <> "" Then
                ' Wrapped as " and ( ... ) " so it can follow the general filters that init_form
                ' places in front of it.
                s_where = " and ( " + s_where + " ) "
            End If
            Call init_form()
            ' Reset after the report is shown so the next click starts from an empty condition.
            s_where = ""
            strWhere = ""
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the combo-filter assembly from init_tree, so the report and the tree are filtered
    ''' the same way.
    ''' </summary>
    Private Sub init_form()
        Dim s_where_i As String

        s_where_i = cmbPayer.Items(cmbPayer.SelectedIndex)
        If s_where_i <> s Then
            s_where_i = " and tblArrivalOutlay.fldKodPayer= '" & Replace(arr_Payer(cmbPayer.SelectedIndex), "'", "''") & "' "
        Else
            s_where_i = ""
        End If

        Dim s_where_add As String
        s_where_add = cmbAdd.Items(cmbAdd.SelectedIndex)
        If s_where_add <> s Then
            s_where_add = " AND tblSprDop.fldNameDop= '" & Replace(s_where_add, "'", "''") & "' "
        Else
            s_where_add = ""
        End If

        Dim s_where_DepDev As String = ""
        Select Case cmbFilter.Items(cmbFilter.SelectedIndex).ToString()
            Case s
                s_where_DepDev = ""
            Case ss
                s_where_DepDev = " and tblMotionOutlay.fldKodPlace='xxx' and tblMotionOutlay.fldKodPeople='xxx' and tblMotionOutlay.fldKodDevice='xxx' and tblMotionOutlay.fldKodDepot<>'xxx' "
            Case sss
                s_where_DepDev = " and tblMotionOutlay.fldKodDepot='xxx' "
        End Select

        Dim myOutlay As repo_CostsOutlay

        Dim s_GeneraL As String
        s_GeneraL = s_where_i + s_where_add + s_where_DepDev

        ' General filters come first, followed by the node condition built in Button1_Click.
        s_where = s_GeneraL + s_where

        ' An unchecked start date becomes an empty string here, whereas init_tree substituted
        ' d_Def.
        If txt_d_x1.Checked Then d_x1 = txt_d_x1.Value.ToShortDateString Else d_x1 = ""
        d_x2 = txt_d_x2.Value.ToShortDateString


        ' The second pair of pickers follows the same rule: the start date is empty when
        ' unchecked, and the end date is always copied.
        If txt_d_x1_r.Checked Then d_x1_r = txt_d_x1_r.Value.ToShortDateString Else d_x1_r = ""
        d_x2_r = txt_d_x2_r.Value.ToShortDateString

        ' Each click opens a new report window. MdiParent is set before Show, so the window opens
        ' inside this form's MDI parent.
        myOutlay = New repo_CostsOutlay
        myOutlay.MdiParent = Me.ParentForm

        myOutlay.Show()

    End Sub

End Class
