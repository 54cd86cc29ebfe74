' Lets the user pick a date range and a stock filter, then shows the outlay types and models that
' moved in that range as a two-level checkable tree, with icons taken from the database. The
' TypeOfVersion flag picks the data path: "0" uses the designer adapters sdaType/sdaModel with ?
' placeholders, and "1" uses SqlClient adapters that init_comp builds. Changing either date
' refills the filter combo; setting its index raises SelectedValueChanged, which calls init_tree
' to reload both tables and rebuild the tree. Button1 turns the checked nodes into the shared
' condition s_where and the date strings d_x1_r/d_x2_r, then opens repo_OutlayRas as an MDI child.
Imports System.IO
Public Class repo_SeleOutlayRas
    Inherits parent

    ''' <summary>
    ''' These three caption fields and the ones below are both the combo items and the keys that
    ''' init_tree and Button1 compare against, so each item text must equal its field exactly.
    ''' </summary>
    Dim s2 As String = "Внимание ..." 'Заголовок пустого поля
    Dim s1 As String = "По Вашему запросу ничего не найдено." 'Текст пустого поля
    ''' <summary>
    ''' init_comp swaps these for English text when Lang is "2", before init_filter adds them to the
    ''' combo, so the comparisons still match.
    ''' </summary>
    Dim sq As String = "Все"
    Dim ss As String = "Товары на складах"
    Dim sss As String = "Все, без товаров на складах"

    Private drarray As DataRow()
    Private odc1 As System.Data.SqlClient.SqlConnection
    Private sdaSQLType As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLModel As System.Data.SqlClient.SqlDataAdapter
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder
    Private cb2 As System.Data.SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' This list is the tree's ImageList, set in init_comp; each node's image index points into it.
    ''' </summary>
    Dim iml1 As New ImageList
    ' Bitmaps currently held by iml1; they are released when the tree is rebuilt.
    Dim imlOwned As New System.Collections.Generic.List(Of Image)

#Region " Конструктор "
    ''' <summary>
    ''' The designer controls must exist before init_comp touches them, so InitializeComponent has
    ''' to run first.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        init_comp()
    End Sub

#End Region

#Region " Повседневные процедуры "
    'Иниуиализация компонентов
    Private Sub init_comp()

        ' The list is bound once here; init_tree then only empties and refills it.
        trv1.ImageList = iml1

        ' Язык/сообщение
        If Lang = "2" Then
            Me.Text = "Choose the wares" 'Выберите товары 
            Label1.Text = "Initial date" ' Начальная дата
            GroupBox3.Text = " Period of expense "
            Label5.Text = "Final date"
            Button1.Text = "Next >>"

            Label4.Text = "Filter"

            s2 = "Attention ..." 'Заголовок пустого поля
            s1 = "On your inquiry nothing is found." 'Текст пустого поля
            sq = "All"
            ss = "The wares in warehouses"
            sss = "Everything, without the wares in warehouses"

        End If

        ' odc serves the "0" path; the SqlClient path uses its own S_Con1 connection.
        odc.ConnectionString = S_Con

        If TypeOfVersion = "1" Then
            'Подключение к SQL
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)

            ' Only the parameter collection of this command matters later, because init_tree
            ' replaces CommandText before each Fill.
            sdaSQLType = New System.Data.SqlClient.SqlDataAdapter("SELECT tblTypeOutlay.fldNameTypeOutlay AS fldNameTypeOutlay " & _
                                                                   "FROM tblTypeOutlay, " & _
                                                                   "tblMotionOutlay " & _
                                                                   "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) " & _
                                                                   "AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1)", _
                                                                   odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLType)
            ' The parameters are added by name, because init_tree looks them up as
            ' "@fldDateMotion" and "@fldDateMotion1".
            sdaSQLType.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)

            ' As with the type adapter, this query text is overwritten in init_tree and only the
            ' two date parameters carry over.
            sdaSQLModel = New System.Data.SqlClient.SqlDataAdapter("SELECT tblModelOutlay.fldNameModelOutlay AS fldNameModelOutlay, " & _
                                                                   "tblTypeOutlay.fldNameTypeOutlay AS fldNameTypeOutlay " & _
                                                                   "FROM tblModelOutlay, " & _
                                                                   "tblMotionOutlay, " & _
                                                                   "tblTypeOutlay " & _
                                                                   "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) " & _
                                                                   "AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1)", _
                                                                   odc1)
            cb2 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLModel)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)
        End If

        ' The two pickers are start (txt_d_x1, which has a check box) and end (txt_d_x2) of the
        ' period.
        set_perN(txt_d_x1, txt_d_x2)

    End Sub

    'Иниуиализация дерева
    Private Sub init_tree()
        Dim drp As DataRow
        Dim drc As DataRow
        Dim cs1 As String
        Dim s_cr_filter As String = ""
        Dim n_key As String

        Dim tn1 As TreeNode  'Объявл. узел. корня
        Dim tn2 As TreeNode

        ' Фильтрация результатов исходя из опций
        n_key = cmbFilter.Items(cmbFilter.SelectedIndex).ToString

        ' Each combo choice adds an extra condition on tblMotionOutlay that is spliced into both
        ' queries; "All" adds nothing. The conditions compare the code columns with 'xxx'.
        If n_key = sq Then
            s_cr_filter = ""
        ElseIf n_key = ss Then
            s_cr_filter = " and tblMotionOutlay.fldKodPlace='xxx' " & _
                          "and tblMotionOutlay.fldKodPeople='xxx' " & _
                          "and tblMotionOutlay.fldKodDevice='xxx' " & _
                          "and tblMotionOutlay.fldKodDepot<>'xxx' "
        ElseIf n_key = sss Then
            s_cr_filter = " and tblMotionOutlay.fldKodDepot='xxx' "
        End If

        ' Nodes are cleared before icons are released, so no node still shows an image that is
        ' being removed.
        trv1.Nodes.Clear()
        ClearIcons(iml1, imlOwned)

        ' The table is cleared because Fill merges rows into it; without this, rows from an
        ' earlier period or filter would stay in the tree.
        Ds_repo_SeleOutlayRas1.tblTypeOutlay.Clear()

        ' An unchecked start picker means no lower bound from the picker, so the shared default
        ' d_Def is used instead. Going through ToShortDateString and CDate drops the time of day,
        ' so 15.03 14:20 becomes 15.03 00:00.
        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters.Item("fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
            End If

            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters.Item("@fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaType.SelectCommand.Parameters.Item("fldDateMotion").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLType.SelectCommand.Parameters.Item("@fldDateMotion").Value = d_Def
            End If
        End If

        ' The two ? placeholders take the start date and then the end date. DISTINCTROW returns
        ' each type once even when it has many movements.
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters.Item("fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblTypeOutlay.fldKodTypeOutlay " & _
                                                "FROM (tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay " & _
                                                "WHERE (tblMotionOutlay.fldDateMotion >= ?) " & _
                                                    "AND (tblMotionOutlay.fldDateMotion <= ?) " & _
                                                s_cr_filter + _
                                                " ORDER BY tblTypeOutlay.fldNameTypeOutlay"
            ' This Fill passes no table name, so it relies on the adapter's own table mapping to
            ' reach tblTypeOutlay.
            sdaType.Fill(Ds_repo_SeleOutlayRas1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.Parameters.Item("@fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            ' On the SQL path each type appears once because it is chosen by IN over the movement
            ' subquery, and the filter sits inside that subquery.
            sdaSQLType.SelectCommand.CommandText = "SELECT fldNameTypeOutlay, fldIcoTypeOutlay, fldKodTypeOutlay " & _
                                                "FROM tblTypeOutlay " & _
                                                "WHERE (fldKodTypeOutlay IN (" & _
                                                                            "SELECT tblArrivalOutlay.fldKodTypeOutlay " & _
                                                                            "FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay " & _
                                                                            "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) " & _
                                                                            "AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) " & _
                                                    s_cr_filter + _
                                                                            " )) " & _
                                                "ORDER BY tblTypeOutlay.fldNameTypeOutlay"
            ' The table name is given so the rows go into the typed tblTypeOutlay table and not a
            ' new default table.
            sdaSQLType.Fill(Ds_repo_SeleOutlayRas1, "tblTypeOutlay")
        End If

        ' The model table is cleared and its date parameters are set again in the same way,
        ' because the model adapters have their own parameters.
        Ds_repo_SeleOutlayRas1.tblModelOutlay.Clear()

        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters.Item("fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
            End If

            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters.Item("@fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaModel.SelectCommand.Parameters.Item("fldDateMotion").Value = d_Def
            End If

            If TypeOfVersion = "1" Then
                sdaSQLModel.SelectCommand.Parameters.Item("@fldDateMotion").Value = d_Def
            End If
        End If


        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.Parameters.Item("fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            ' fldKodTypeOutlay is selected so each model row can later be matched to its parent
            ' type node.
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblModelOutlay.fldKodTypeOutlay, " & _
                                                    "tblModelOutlay.fldNameModelOutlay, " & _
                                                    "tblModelOutlay.fldIcoModelOutlay " & _
                                                "FROM ((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay " & _
                                                    "WHERE (tblMotionOutlay.fldDateMotion >= ?) " & _
                                                    "AND (tblMotionOutlay.fldDateMotion <= ?) " & _
                                                    s_cr_filter + _
                                                    " ORDER BY tblTypeOutlay.fldNameTypeOutlay,tblModelOutlay.fldNameModelOutlay"
            sdaModel.Fill(Ds_repo_SeleOutlayRas1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.Parameters.Item("@fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            ' Models are kept when their code appears among arrivals that moved in the period
            ' under the same filter, and they are sorted by name.
            sdaSQLModel.SelectCommand.CommandText = "SELECT fldKodTypeOutlay, fldNameModelOutlay, fldIcoModelOutlay " & _
                                                "FROM tblModelOutlay " & _
                                                "WHERE (fldKodModelOutlay IN (" & _
                                                                            "SELECT tblArrivalOutlay.fldKodModelOutlay " & _
                                                                            "FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay " & _
                                                                            "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) " & _
                                                                            "AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) " & _
                                                    s_cr_filter + _
                                                                            " )) " & _
                                                 "ORDER BY tblModelOutlay.fldNameModelOutlay"
            sdaSQLModel.Fill(Ds_repo_SeleOutlayRas1, "tblModelOutlay")
        End If

        'Работа процедуры
        If Ds_repo_SeleOutlayRas1.tblTypeOutlay.Count > 0 Then
            ' Each type adds one icon, then one per model, so Images.Count - 1 is always the icon
            ' just added for that node.
            For Each drp In Ds_repo_SeleOutlayRas1.Tables("tblTypeOutlay").Rows
                ' The icon is copied, so its MemoryStream can be closed. A DBNull icon makes the
                ' Byte() cast throw.
                AddIcon(iml1, imlOwned, CType(drp.Item("fldIcoTypeOutlay"), Byte()))

                ' Type names are trimmed for display, and Button1 matches this text against
                ' fldNameTypeOutlay.
                tn1 = New TreeNode(Trim(drp.Item("fldNameTypeOutlay")), iml1.Images.Count - 1, iml1.Images.Count - 1)
                'Все использованные ID ресурса моделей
                cs1 = "fldKodTypeOutlay = '" + drp.Item("fldKodTypeOutlay") + "'"

                n_key = "fldNameModelOutlay"
                ' Sorting by model name keeps the children in alphabetical order whatever order
                ' the rows were filled in.
                drarray = Ds_repo_SeleOutlayRas1.tblModelOutlay.Select(cs1, n_key, DataViewRowState.CurrentRows)

                If drarray.Length > 0 Then
                    For Each drc In drarray


                        AddIcon(iml1, imlOwned, CType(drc.Item("fldIcoModelOutlay"), Byte()))

                        tn2 = New TreeNode((drc.Item("fldNameModelOutlay")), iml1.Images.Count - 1, iml1.Images.Count - 1)

                        tn1.Nodes.Add(tn2)
                    Next
                End If
                ' A type with no matching models is still added, as a node without children.
                trv1.Nodes.Add(tn1)
            Next
        End If
    End Sub

#End Region

#Region " Обработка событий "
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GetNodeCount(True) counts children too, so an empty tree shows the "nothing found"
        ' message and opens no report.
        If trv1.GetNodeCount(True) > 0 Then
            Dim i, j, l As Integer
            ' The stock filter is rebuilt from the combo here the same way as in init_tree, so the
            ' report gets the same condition the tree was built with.
            Dim s_cr_filter = ""

            Dim n_key As String

            Dim cs1 As String
            Dim cs1_2 As String
            Dim cs_temp_or As String
            Dim cs_temp_and As String

            ' Фильтрация результатов исходя из опций
            n_key = cmbFilter.Items(cmbFilter.SelectedIndex).ToString

            If n_key = sq Then
                s_cr_filter = ""
            ElseIf n_key = ss Then
                s_cr_filter = " and tblMotionOutlay.fldKodPlace='xxx' " & _
                              "and tblMotionOutlay.fldKodPeople='xxx' " & _
                              "and tblMotionOutlay.fldKodDevice='xxx' " & _
                              "and tblMotionOutlay.fldKodDepot<>'xxx' "
            ElseIf n_key = sss Then
                s_cr_filter = " and tblMotionOutlay.fldKodDepot='xxx' "
            End If

            cs1_2 = ""
            strWhere = ""

            Dim x_Check As Boolean = False
            Dim x_CheckPodr As Boolean = False
            Dim cs_temp_or_full As String = ""

            If trv1.GetNodeCount(False) > 0 Then
                Dim l_temp As Integer = 0 ' счетчик

                Dim l_temp_corr As Integer = 0

                ' Each top-level node yields a type condition if it is checked and an OR list of
                ' its checked models. l_temp counts checked types and l_temp_corr counts all
                ' checked nodes so far; together they decide whether the next piece needs an " or
                ' " in front.
                For i = 0 To trv1.GetNodeCount(False) - 1
                    cs_temp_and = ""
                    cs1_2 = ""
                    j = 0
                    If trv1.Nodes(i).Checked Then
                        l_temp += 1
                        l_temp_corr += 1

                        ' Single quotes in the name are doubled so the text stays one SQL string
                        ' literal.
                        cs_temp_and += " tblTypeOutlay.fldNameTypeOutlay='" + trv1.Nodes(i).Text.Replace("'", "''") + "'"
                    End If
                    'выбор отдельных моделей материалов иначе
                    If trv1.Nodes(i).GetNodeCount(False) > 0 Then
                        cs1_2 = ""
                        j = 0
                        For l = 0 To trv1.Nodes(i).GetNodeCount(False) - 1
                            If trv1.Nodes(i).Nodes(l).Checked Then
                                j += 1
                                l_temp_corr += 1
                                ' The first checked model starts the list and later ones add " or
                                ' ", so models m1 and m2 give " ...='m1' or ...='m2'".
                                If j <= 1 Then
                                    cs1_2 = cs1_2 + " tblModelOutlay.fldNameModelOutlay='" + trv1.Nodes(i).Nodes(l).Text.Replace("'", "''") + "'"
                                Else
                                    cs1_2 = cs1_2 + " or tblModelOutlay.fldNameModelOutlay='" + trv1.Nodes(i).Nodes(l).Text.Replace("'", "''") + "'"
                                End If
                            End If
                        Next l
                    End If


                    If l_temp <= 1 Then
                        cs_temp_or = ""
                    Else
                        cs_temp_or = " or "
                    End If

                    ' A checked type with checked models becomes "((type) and (models))",
                    ' restricting that type to those models.
                    If Len(cs_temp_and) > 0 And Len(cs1_2) > 0 Then
                        If Trim(cs_temp_or_full).Length > 0 And Trim(cs_temp_or).Length = 0 Then cs_temp_or = " or "

                        cs_temp_or_full = cs_temp_or_full + cs_temp_or + "((" + cs_temp_and + ") and (" + cs1_2 + "))"
                    End If

                    ' Once any node has been checked, a later piece needs a separator even if no
                    ' type was checked before it. Example: type A checked, then type B unchecked
                    ' with models m1 and m2 checked: l_temp=1 and l_temp_corr=3, so B's part is
                    ' added as " or ( m1 or m2 ) ".
                    If l_temp <= 1 And l_temp_corr > 1 Then cs_temp_or = " or "
                    ' The blank separator set here is turned back into " or " by the check below
                    ' when text has already been built.
                    If l_temp < 1 And j > 1 Then cs_temp_or = " "

                    ' A checked type with no checked models adds the plain type condition.
                    If Len(cs_temp_and) > 0 And Len(cs1_2) = 0 Then cs_temp_or_full = cs_temp_or_full + cs_temp_or + cs_temp_and
                    ' Models checked under an unchecked type are added in parentheses. If it is
                    ' the first piece, no " or " is put in front, so one lone model m gives "( m )
                    ' ".
                    If Len(cs_temp_and) = 0 And Len(cs1_2) > 0 Then
                        If Trim(cs_temp_or_full).Length > 0 And Trim(cs_temp_or).Length = 0 Then cs_temp_or = " or "
                        cs_temp_or_full = cs_temp_or_full + cs_temp_or + "(" + cs1_2 + ") "
                    End If

                Next
            End If

            ' Объявляем переменные для фильтра
            s_where = cs_temp_or_full

            ' The OR group is wrapped as " and ( ... ) " so it can follow the stock filter. If
            ' nothing is checked, only the stock filter is left.
            If s_where.Trim <> "" Then s_where = " and ( " + s_where + " ) "
            s_where = s_cr_filter + s_where

            ' Объявляем переменные для фильтра
            If txt_d_x1.Checked Then
                ' The start date goes as a short date string, or as an empty string when its box
                ' is unchecked. The end date is always set.
                d_x1_r = txt_d_x1.Value.ToShortDateString
            Else
                d_x1_r = ""
            End If

            d_x2_r = txt_d_x2.Value.ToShortDateString

            ' s_where, d_x1_r and d_x2_r are all set before the report form is created and shown.
            Dim repo_Outlay As New repo_OutlayRas

            'Создаём дочерний MDI - отчет
            repo_Outlay.MdiParent = Me.ParentForm
            repo_Outlay.Show()
            ' The form is shown without waiting, so strWhere is cleared just after it opens.
            strWhere = ""

        Else
            MsgBox(Me.s1, MsgBoxStyle.Exclamation, Me.s2)
        End If
    End Sub

    'Иниуиализация выпадающего фильтра
    Private Sub init_filter()
        ' The items are refilled from the fields in their current language. Setting index 0 after
        ' the clear changes the selection, which raises SelectedValueChanged and rebuilds the
        ' tree.
        cmbFilter.Items.Clear()
        cmbFilter.Items.Add(sq)
        cmbFilter.Items.Add(ss)
        cmbFilter.Items.Add(sss)
        cmbFilter.SelectedIndex = 0
    End Sub

    Private Sub cmbFilter_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFilter.SelectedValueChanged
        init_tree()
    End Sub

    'Выбираем период
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' EnablePeriod is cleared before the dialog, so a value left from earlier use can't apply
        ' the period by mistake.
        EnablePeriod = False
        Dim frmPer As New frmPeriod
        frmPer.ShowDialog(Me)
        frmPer.Dispose()

        ' The dates are copied only when EnablePeriod is true after the dialog closes. Setting the
        ' pickers raises ValueChanged, which reloads the filter and the tree.
        If EnablePeriod Then
            txt_d_x1.Value = d_x1Per
            txt_d_x1.Checked = True

            txt_d_x2.Value = d_x2Per
        End If

        ' It is reset again so the flag does not carry over to the next dialog.
        EnablePeriod = False
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep6) ' показываем инструкцию
    End Sub

    ''' <summary>
    ''' Any date change goes through init_filter, so the combo returns to "All" and the tree is
    ''' rebuilt for the new period.
    ''' </summary>
    Private Sub txt_d_x1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_d_x1.ValueChanged
        init_filter()
    End Sub

    Private Sub txt_d_x2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_d_x2.ValueChanged
        init_filter()
    End Sub
#End Region


End Class
