' Lets the user pick a main table, shows the tables linked to it and their fields as trees, and
' turns the checked nodes into the pieces of a query. All table data comes from Arr_TableInfo,
' where each table takes three rows: row r holds the table name in column 0 and its field names
' from column 1 on, and row r+1 holds the captions. Each scan of tables stops at the first row
' with an empty name. init_comp fills the combo box, and the resulting selection calls reload_cmb,
' which rebuilds trv1 (linked tables) and trv2 (main table fields) and clears TD, TS and TG. Field
' nodes carry their column index in KodField and their table row in Tag, which Button1_Click uses
' through fill_Inner and fill_sq to fill the shared SQ strings and Arr_Dialog before calling ok.
Partial Public Class frmReports
    Inherits parent

    ''' <summary>
    ''' Both trees share three images: index 0 marks a table node, 1 a field node and 2 a field
    ''' whose Dialog flag sele has set.
    ''' </summary>
    Private Sub init_comp()
        iml1 = New ImageList
        iml1.Images.Add(Me.pct1.Image)
        iml1.Images.Add(Me.pct2.Image)
        iml1.Images.Add(Me.pct3.Image)

        Me.trv1.ImageList = iml1
        Me.trv2.ImageList = iml1

        cmbMainTable.Items.Clear()

        i = 0

        ' Each table adds one item shaped caption & s_Add & name, and i moves by 3 because each
        ' table spans three rows, so rows 0, 3, 6 and so on are read.
        While Arr_TableInfo(i, 0) <> ""

            cmbMainTable.Items.Add(Arr_TableInfo(i + 1, 0) & s_Add & Arr_TableInfo(i, 0))

            i += 3
        End While

        cmbMainTable.Enabled = True
        ' Setting the index raises SelectedValueChanged, which on this first pass (Start still
        ' False) loads the trees without asking.
        cmbMainTable.SelectedIndex = 0

        Job1.Text = 20
        job2.Text = 10
        Head1.Text = 10
        Head2.Text = 5


    End Sub
    ''' <summary>
    ''' On the first event it just reloads; later, unless OpenXlt is set, it asks before reloading,
    ''' and on Cancel puts the combo back on the item for kodM. start1 marks that reset, so the
    ''' event the reset raises is swallowed by the outer Else, which clears the flag again.
    ''' </summary>
    Private Sub cmbMainTable_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMainTable.SelectedValueChanged
        If start1 = False Then
            If Start = True Then
                If OpenXlt = False Then
                    If MsgBox("Вы хотите сменить главную таблицу, списки будут перегружены!" & Chr(13) & "Вы уверены, что это действительно нужно сделать?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        reload_cmb()
                    Else
                        Dim it As Object
                        Dim s As String = ""
                        Dim j As Integer
                        j = 0
                        ' Finds the item whose text after s_Add equals the current main table
                        ' name; j counts its position.
                        For Each it In cmbMainTable.Items
                            s = CStr(it)
                            s = s.Substring(s.IndexOf(s_Add) + s_Add.Length).Trim
                            If s = Arr_TableInfo(kodM, 0) Then
                                start1 = True
                                cmbMainTable.SelectedIndex = j
                                Exit For
                            End If
                            j += 1
                        Next
                    End If
                End If

            Else
                reload_cmb()
            End If
        Else
            start1 = False
        End If
        ' Start stays True from here on, so every later change asks first.
        Start = True

    End Sub
    ''' <summary>
    ''' For example, with tables at rows 0, 3 and 6 and the second one chosen, kod becomes 3. The
    ''' selection, sort and group trees are emptied too, so no earlier picks carry over to the new
    ''' main table.
    ''' </summary>
    Private Sub reload_cmb()
        i = 0
        ' kod stays -1 when no table name matches.
        Dim kod As Integer = -1
        Dim s As String = cmbMainTable.Items(cmbMainTable.SelectedIndex)


        s = s.Substring(s.IndexOf(s_Add) + s_Add.Length).Trim
        While Arr_TableInfo(i, 0) <> ""
            If Arr_TableInfo(i, 0) = s Then
                kod = i
                Exit While
            End If
            i += 3
        End While
        kodM = kod

        trv1.Nodes.Clear()
        fill_trv(Nothing, kod)

        trv2.Nodes.Clear()
        fill_trv2(Nothing, kod)


        TD.Nodes.Clear()
        TS.Nodes.Clear()
        TG.Nodes.Clear()

    End Sub
    ''' <summary>
    ''' Adds one field node per non-empty column of row MT, from column 1 on, with text "name -
    ''' caption" taken from rows MT and MT+1. With no parent node the fields become roots of trv2.
    ''' </summary>
    Private Sub fill_trv2(ByRef t As TNode, ByVal MT As Integer)
        Dim i As Integer = 1
        While Arr_TableInfo(MT, i) <> ""
            Dim t1 As New TNode
            t1.Text = Arr_TableInfo(MT, i) & " - " & Arr_TableInfo(MT + 1, i)
            t1.ImageIndex = 1
            t1.SelectedImageIndex = 1
            t1.KodField = i
            t1.Tag = MT
            If t Is Nothing Then
                trv2.Nodes.Add(t1)
            Else
                t.Nodes.Add(t1)
            End If
            i += 1
        End While

    End Sub
    ''' <summary>
    ''' Adds a node to trv1 for each other table linked to the main table in either direction: the
    ''' other table's column 1 appears among the main table's columns from 2 on, or the main table's
    ''' column 1 appears among the other table's columns from 2 on. Only direct links are listed.
    ''' </summary>
    Private Sub fill_trv(ByRef t As TNode, ByVal KodMainTableX As Integer)
        Dim i As Integer = 0

        While Arr_TableInfo(i, 0) <> ""
            If i <> KodMainTableX Then
                Dim j As Integer = 2
                While Arr_TableInfo(KodMainTableX, j) <> ""
                    If Arr_TableInfo(i, 1) = Arr_TableInfo(KodMainTableX, j) Then
                        add_t(t, i, KodMainTableX)
                        Exit While
                    End If
                    j += 1
                End While
                j = 2
                While Arr_TableInfo(i, j) <> ""
                    If Arr_TableInfo(i, j) = Arr_TableInfo(KodMainTableX, 1) Then
                        add_t(t, i, KodMainTableX)
                        Exit While
                    End If
                    j += 1
                End While
            End If
            i += 3
        End While
    End Sub



    ''' <summary>
    ''' Table nodes get image 0 and the table row in Tag but no KodField, which is how sele, sele1
    ''' and fill_Inner tell them from field nodes; the table's fields are then hung under the node.
    ''' </summary>
    Private Sub add_t(ByRef t As TNode, ByVal i As Integer, ByVal kT As Integer)
        Dim t1 As New TNode

        t1.Text = Arr_TableInfo(i + 1, 0) & s_Add & Arr_TableInfo(i, 0)
        t1.ImageIndex = 0
        t1.SelectedImageIndex = 0
        t1.Tag = i
        If t Is Nothing Then
            trv1.Nodes.Add(t1)
        Else
            t.Nodes.Add(t1)
        End If
        fill_trv2(t1, i)

    End Sub
    ''' <summary>
    ''' Collects tables into lsv1 by following links: first the tables whose column 1 appears among
    ''' the columns from 2 on of row kod, then tables linked the same way from each listed table.
    ''' </summary>
    Private Sub tmp()
        Dim kod As Integer
        Dim it As ListViewItem
        Dim i1 As ListViewItem = Nothing

        i = 0


        While Arr_TableInfo(i, 0) <> ""
            If i <> kod Then
                j = 2
                While Arr_TableInfo(kod, j) <> ""
                    If Arr_TableInfo(i, 1) = Arr_TableInfo(kod, j) Then

                        it = New ListViewItem(Arr_TableInfo(i + 1, 0) & s_Add & Arr_TableInfo(i, 0), 0)
                        it.Tag = i
                        lsv1.Items.Add(it)
                        Exit While
                    End If
                    j += 1
                End While
            End If
            i += 3
        End While

        ' n is fixed when a pass starts, so items added during a pass are only scanned in the next
        ' one; the two passes reach tables up to three links away.
        For t = 0 To 1
            k = 0
            n = lsv1.Items.Count - 1
            For k = 0 To n
                i = 0
                m = lsv1.Items.Item(k).Tag

                While Arr_TableInfo(i, 0) <> ""
                    If i <> m Then
                        j = 2
                        While Arr_TableInfo(m, j) <> ""
                            If Arr_TableInfo(i, 1) = Arr_TableInfo(m, j) Then

                                ' If no item has Tag i, the loop ends with i1 on the last item,
                                ' whose Tag differs, so the test below adds the table; on a match
                                ' Exit For leaves i1 on it and nothing is added.
                                For Each i1 In lsv1.Items
                                    If i1.Tag = i Then
                                        Exit For
                                    End If
                                Next

                                If i1.Tag <> i Then

                                    it = New ListViewItem(Arr_TableInfo(i + 1, 0) & s_Add & Arr_TableInfo(i, 0), 0)
                                    it.Tag = i
                                    lsv1.Items.Add(it)


                                End If
                                Exit While
                            End If
                            j += 1
                        End While
                    End If
                    i += 3
                End While
            Next
        Next



    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' This menu item copies only nodes of trv1 into TD.
        If trv1.SelectedNode Is Nothing = False Then sele1(trv1.SelectedNode, TD)
    End Sub
    ''' <summary>
    ''' Toggles a field node's Dialog flag, shown with image 2 when set and image 1 when cleared;
    ''' table nodes, with empty KodField, are refused.
    ''' </summary>
    Private Sub sele(ByRef tt As TNode)
        If tt.KodField <> "" Then
            If tt.Dialog = False Then
                tt.Dialog = True
                tt.ImageIndex = 2
                tt.SelectedImageIndex = 2
            Else
                tt.Dialog = False
                tt.ImageIndex = 1
                tt.SelectedImageIndex = 1
            End If
        Else
            MsgBox("Вы не выбрали поле", MsgBoxStyle.Exclamation, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Copies a field node into the given tree, renamed "table_text" with the table name read
    ''' through the cloned Tag. The duplicate test compares that same composed text, so one field
    ''' cannot be added twice.
    ''' </summary>
    Private Sub sele1(ByRef tt As TNode, ByRef TD As TreeView)
        Dim t As TNode
        Dim ch As Boolean = False

        If tt.KodField <> "" Then

            For Each t In TD.Nodes
                If Arr_TableInfo(tt.Tag, 0) & "_" & tt.Text = t.Text Then
                    ch = True
                    Exit For
                End If
            Next

            If ch = False Then
                t = CType(tt.Clone, TNode)
                t.Text = Arr_TableInfo(t.Tag, 0) & "_" & t.Text
                t.KodField = tt.KodField
                TD.Nodes.Add(t)
            Else
                MsgBox("Это поле уже выбрано.", MsgBoxStyle.Exclamation, "Внимание ...")
            End If
        Else
            MsgBox("Вы не выбрали поле", MsgBoxStyle.Exclamation, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the query parts from scratch: joins and fields from trv1 and then trv2, SQOrder
    ''' from TS and SQGroup from TG. Then it records each checked node of TD in Arr_Dialog and calls
    ''' ok only when at least one field was chosen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SQFrom = ""
        SQInner = ""
        SQFields = ""
        SQOrder = ""
        SQGroup = ""
        CountInner = 0

        fill_Inner(Nothing, SQInner, SQFields, kodM, trv1, SQFrom)
        fill_Inner(Nothing, SQInner, SQFields, kodM, trv2, SQFrom)
        fill_sq(TS, SQOrder)
        fill_sq(TG, SQGroup)
        ' Per row: column 0 table row, 1 field column, 3 kind code; columns 2 and 4 stay empty. k
        ' counts only checked nodes, so rows 0 to k-1 are filled, and a 302nd checked node would
        ' raise IndexOutOfRangeException.
        Dim mas(300, 4) As String
        Dim t As TNode
        Dim k As Integer = 0

        For Each t In TD.Nodes
            If t.Checked Then
                mas(k, 0) = t.Tag
                mas(k, 1) = t.KodField
                ' Kind is 1 for a plain field, 2 for MultiSelect and 3 for VList; when both flags
                ' are set the later assignment leaves 3.
                If t.MultiSelect = True Or t.VList = True Then
                    If t.MultiSelect = True Then mas(k, 3) = "2"
                    If t.VList = True Then mas(k, 3) = "3"
                Else
                    mas(k, 3) = "1"
                End If
                k += 1
            End If
        Next
        ' Arr_Dialog receives the whole array, unused rows included.
        Arr_Dialog = mas

        If SQFields = "" Then
            MsgBox("Вы не выбрали поля в таблицах.", MsgBoxStyle.Exclamation, "Внимание ...")
        Else
            ok()
        End If


    End Sub
    ''' <summary>
    ''' Appends "table.field" for each checked top-level node, the first led by a space and the rest
    ''' by a comma; two checked fields A.X and B.Y give " A.X, B.Y".
    ''' </summary>
    Private Sub fill_sq(ByRef tv As TreeView, ByRef s As String)
        Dim t As TNode

        For Each t In tv.Nodes
            If t.Checked Then s += IIf(s.Length = 0, " ", ", ") & Arr_TableInfo(t.Tag, 0) & "." & Arr_TableInfo(t.Tag, CInt(t.KodField))
        Next
    End Sub

    ''' <summary>
    ''' Walks checked nodes from the tree's roots when t is Nothing, otherwise from t's children;
    ''' both branches do the same work. A table node, or a node with KodField "0" while ToExcel is
    ''' off, adds one join condition, counts in CountInner and is recursed into with its own row as
    ''' the new parent kt; a field node adds one select item.
    ''' </summary>
    Private Sub fill_Inner(ByRef t As TNode, ByRef sInner As String, ByRef sFields As String, ByVal kt As Integer, ByRef trv1 As TreeView, ByRef sFrom As String)
        Dim i As Integer
        Dim k As Integer
        Dim flag As Boolean = False
        Dim nametable As String = ""
        k = 0

        If t Is Nothing Then

            For Each t1 As TNode In trv1.Nodes
                If t1.Checked Then
                    If t1.KodField = "" Or (t1.KodField = "0" And ToExcel = False) Then
                        CountInner += 1

                        i = 1
                        flag = False

                        ' Chooses the join key: if the child's column 1 is among the parent's
                        ' columns from 1 on, both sides use the child's key name, otherwise both
                        ' use the parent's. For child C with key CId listed in parent P this gives
                        ' "C.CId=P.CId", else "C.PId=P.PId".
                        While Arr_TableInfo(kt, i) <> ""
                            If Arr_TableInfo(kt, i) = Arr_TableInfo(CInt(t1.Tag), 1) Then
                                flag = True
                                Exit While
                            End If
                            i += 1
                        End While
                        If flag = True Then
                            ' Conditions are chained with " AND ", and add_from receives both
                            ' table names.
                            sInner += IIf(sInner.Trim <> "", " AND ", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), 1) & "=" & Arr_TableInfo(kt, 0) & "." & Arr_TableInfo(CInt(t1.Tag), 1)
                            add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), Arr_TableInfo(kt, 0))
                        Else
                            sInner += IIf(sInner.Trim <> "", " AND ", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(kt, 1) & "=" & Arr_TableInfo(kt, 0) & "." & Arr_TableInfo(kt, 1)
                            add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), Arr_TableInfo(kt, 0))
                        End If
                        fill_Inner(t1, sInner, sFields, CInt(t1.Tag), trv1, sFrom)
                    Else
                        ' Skips a field already listed plain (" T.F As ") or inside a formula
                        ' ("(T.F) As "). Otherwise it adds "T.F As T_F", or with Formula "Sum"
                        ' adds "Sum(T.F) As T_F"; the leading space on the first item lets the
                        ' plain check match it too.
                        If sFields.IndexOf(" " & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) & " As ") < 0 AndAlso sFields.IndexOf("(" & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) & ") As ") < 0 Then
                            sFields += IIf(sFields.Trim.Length = 0, " ", ", ") & IIf(t1.Formula <> "", t1.Formula & "(", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) + IIf(t1.Formula <> "", ")", "") 'Не ошибка. Все верно. Поля в выборке группировать не надо, каждое выводится отдельной строкой
                            sFields += " As " + Arr_TableInfo(CInt(t1.Tag), 0) & "_" & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField))
                        End If

                        ' A field node passes only its own table name; the second name is empty.
                        add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), "")
                    End If
                End If
            Next
        Else
            ' Same steps as the root branch, over the children of a table node reached by the
            ' recursion above.
            For Each t1 As TNode In t.Nodes
                If t1.Checked AndAlso t1.Checked Then
                    If t1.KodField = "" Or (t1.KodField = "0" And ToExcel = False) Then
                        CountInner += 1

                        i = 1
                        flag = False

                        While Arr_TableInfo(kt, i) <> ""
                            If Arr_TableInfo(kt, i) = Arr_TableInfo(CInt(t1.Tag), 1) Then
                                flag = True
                                Exit While
                            End If
                            i += 1
                        End While
                        If flag = True Then
                            sInner += IIf(sInner.Trim <> "", " AND ", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), 1) & "=" & Arr_TableInfo(kt, 0) & "." & Arr_TableInfo(CInt(t1.Tag), 1)
                            add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), Arr_TableInfo(kt, 0))
                        Else
                            sInner += IIf(sInner.Trim <> "", " AND ", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(kt, 1) & "=" & Arr_TableInfo(kt, 0) & "." & Arr_TableInfo(kt, 1)
                            add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), Arr_TableInfo(kt, 0))
                        End If
                        fill_Inner(t1, sInner, sFields, CInt(t1.Tag), trv1, sFrom)
                    Else
                        If sFields.IndexOf(" " & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) & " As ") < 0 AndAlso sFields.IndexOf("(" & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) & ") As ") < 0 Then
                            sFields += IIf(sFields.Trim.Length = 0, " ", ", ") & IIf(t1.Formula <> "", t1.Formula & "(", "") & Arr_TableInfo(CInt(t1.Tag), 0) & "." & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField)) + IIf(t1.Formula <> "", ")", "") 'Не ошибка. Все верно. Поля в выборке группировать не надо, каждое выводится отдельной строкой
                            sFields += " As " + Arr_TableInfo(CInt(t1.Tag), 0) & "_" & Arr_TableInfo(CInt(t1.Tag), CInt(t1.KodField))
                        End If
                        add_from(t1, sFrom, Arr_TableInfo(CInt(t1.Tag), 0), "")
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hands each of the two table names to add_from1 in turn; for field nodes the second name is
    ''' empty.
    ''' </summary>
    Private Sub add_from(ByRef tt As TNode, ByRef sFrom As String, ByVal s1 As String, ByVal s2 As String)
        add_from1(tt, sFrom, s1)
        add_from1(tt, sFrom, s2)
    End Sub


End Class
