' Lets the user pick outlay types and models received within a date range, then opens the
' repo_outlay report form for that selection. init_comp sets English captions when needed and
' prepares three queries: types, models and a final check query. When TypeOfVersion is "0" these
' run through the OleDb adapters; when it is "1" they run through SqlClient adapters. init_trv
' runs the type and model queries for the chosen period and rebuilds the checkbox tree whenever a
' period date changes. Button1_Click turns the checked nodes into a WHERE fragment, adds bill
' filters and runs the check query, and only if that returns rows does it store the filters in
' shared values and show repo_outlay.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class repo_SeleOutlay
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Title and text of the "nothing found" message box in Button1_Click; init_comp swaps both to
    ''' English when Lang is "2".
    ''' </summary>
    Dim s2 As String = "Внимание ..." '"Warning"
    Dim s1 As String = "По Вашему запросу ничего не найдено." '"On your inquiry nothing is found."
#Region "Добавлено для работы с серверами MS SQL"
    Dim odc1 As SqlConnection
    Dim sdaSQLType As SqlDataAdapter
    Dim sdaSQLModel As SqlDataAdapter
    Dim sdaSQLItog As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
#End Region
    ''' <summary>
    ''' Holds the icon of every tree node; init_trv clears and refills it together with the tree, so
    ''' node image indexes are valid only for the current tree.
    ''' </summary>
    Dim iml1 As New ImageList
#Region "Прямые связи к таблице группы"
    Dim sdaGrFirm As OleDbDataAdapter
    Dim sdaGrDepot As OleDbDataAdapter
    Dim cmGrFirm As OleDbCommandBuilder
    Dim cmGrDepot As OleDbCommandBuilder
    Dim dsGr As New DataSet
    Dim drGr As DataRow
#End Region
#Region "Для работы с серверами MS SQL"
    Dim sdaSQLGrFirm As SqlDataAdapter
    Dim sdaSQLGrDepot As SqlDataAdapter
    Dim cmSQLGrFirm As SqlCommandBuilder
    Dim cmSQLGrDepot As SqlCommandBuilder
#End Region
    Dim sAdd As String = ""
    Dim sAdd1 As String = ""
    Sub New()
        ' Этот вызов является обязательным.
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub
    ''' <summary>
    ''' Runs once from the constructor after InitializeComponent, so the designer controls and
    ''' adapters already exist here.
    ''' </summary>
    Private Sub init_comp()
        trv1.ImageList = iml1
        If Lang = "2" Then
            Text = "Choose the wares"
            Me.GroupBox2.Text = " Period of receptions "
            Me.Label1.Text = "Initial date"
            Me.Label2.Text = "Final date"
            Me.Label6.Text = "Bill N"
            Me.Label7.Text = "from"
            Me.GroupBox3.Text = " Period of expense "
            Me.Label3.Text = "Show expense"
            Me.Label4.Text = "Initial date"
            Me.Label5.Text = "Final date"
            Me.Button1.Text = "Next >>"
            s2 = "Attention ..." '"Warning"
            s1 = "On your inquiry nothing is found." '"По Вашему запросу ничего не найдено."
        End If
        ' The OleDb connection gets its string before any designer adapter is filled.
        odc.ConnectionString = S_Con
        If TypeOfVersion = "0" Then
            If Not NameGr = Str_Name_Adm And False Then
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr='" & KodGr & "' ", odc)
                cmGrFirm = New OleDbCommandBuilder(sdaGrFirm)
                sdaGrFirm.Fill(dsGr, "tblGrFirm")

                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & KodGr & "' ", odc)
                cmGrDepot = New OleDbCommandBuilder(sdaGrDepot)
                sdaGrDepot.Fill(dsGr, "tblGrDepot")
                For Each drGr In dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(Not sAdd = "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + drGr("fldKodFirm") + "' "
                Next drGr
                For Each drGr In dsGr.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(Not sAdd = "", " and ", "") + " tblMotionOutlay.fldKodDepot<>'" + drGr("fldKodDepot") + "' "
                Next drGr

                If Not sAdd = "" Then
                    sAdd = " and " + sAdd
                End If
            End If
            ' The positional "?" parameters are bound by order, lower date then upper date;
            ' init_trv and Button1_Click set them through the names fldDate and fldDate1 before
            ' every fill. DISTINCTROW keeps one row per type even when many receptions share it.
            sdaType.SelectCommand.CommandText = "SELECT distinctrow tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblTypeOutlay.fldKodTypeOutlay  FROM tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) order by tblTypeOutlay.fldNameTypeOutlay"
            sdaModel.SelectCommand.CommandText = "SELECT distinctrow tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblModelOutlay.fldKodTypeOutlay  FROM (tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) order by tblModelOutlay.fldNameModelOutlay"
            ' Unlike the two queries above, this one has no DISTINCTROW or ORDER BY and ends in
            ' its WHERE clause, because Button1_Click appends " AND ..." conditions to it; a
            ' trailing clause would break that. It returns one row per matching reception.
            sdaItog.SelectCommand.CommandText = "SELECT tblModelOutlay.fldNameModelOutlay FROM (tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) "
        End If
        If TypeOfVersion = "1" Then
            ' SqlDataAdapter.Fill opens and closes this connection itself, so it is never opened
            ' explicitly here.
            odc1 = New SqlConnection(S_Con1)
            ' The IN subquery keeps only types with at least one reception between @fldDate and
            ' @fldDate1, the same set the DISTINCTROW join gives in the OleDb branch.
            sdaSQLType = New SqlDataAdapter("SELECT fldNameTypeOutlay, fldIcoTypeOutlay, fldKodTypeOutlay FROM tblTypeOutlay WHERE (fldKodTypeOutlay IN (SELECT fldKodTypeOutlay from tblArrivalOutlay WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) )) order by tblTypeOutlay.fldNameTypeOutlay ", odc1)
            cb1 = New SqlCommandBuilder(sdaSQLType)
            ' init_trv assigns fresh dates to both parameters before every Fill.
            sdaSQLType.SelectCommand.Parameters.AddWithValue("@fldDate", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.AddWithValue("@fldDate1", SqlDbType.DateTime)

            sdaSQLModel = New SqlDataAdapter("SELECT fldNameModelOutlay, fldIcoModelOutlay, fldKodTypeOutlay FROM tblModelOutlay WHERE (fldKodModelOutlay IN (SELECT fldKodModelOutlay FROM tblArrivalOutlay WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) )) order BY tblModelOutlay.fldNameModelOutlay", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLModel)
            sdaSQLModel.SelectCommand.Parameters.AddWithValue("@fldDate", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.AddWithValue("@fldDate1", SqlDbType.DateTime)

            sdaSQLItog = New SqlDataAdapter("SELECT tblModelOutlay.fldNameModelOutlay FROM tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) ", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLItog)
            sdaSQLItog.SelectCommand.Parameters.AddWithValue("@fldDate", SqlDbType.DateTime)
            sdaSQLItog.SelectCommand.Parameters.AddWithValue("@fldDate1", SqlDbType.DateTime)

        End If
        set_perN(txt_d_x1, txt_d_x2)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from the database for the current period: one root node per type
    ''' received in range, with that type's models as children sorted by name.
    ''' </summary>
    Private Sub init_trv()
        Dim drType, drModel As DataRow
        trv1.Nodes.Clear()
        iml1.Images.Clear()
        Dim ds As New DataSet
        ' An unchecked start picker means no lower bound, so d_Def is used instead; the upper
        ' bound always comes from txt_d_x2.
        If txt_d_x1.Checked Then
            ' ToShortDateString followed by CDate drops the time of day, so both bounds are
            ' compared as midnight of the chosen days.
            If TypeOfVersion = "0" Then sdaType.SelectCommand.Parameters("fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaType.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLType.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If
        If TypeOfVersion = "0" Then
            sdaType.SelectCommand.Parameters("fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            sdaType.Fill(ds, "tblTypeOutlay")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLType.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            sdaSQLType.Fill(ds, "tblTypeOutlay")
        End If

        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.Parameters("fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaModel.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLModel.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If
        If TypeOfVersion = "0" Then
            sdaModel.SelectCommand.Parameters("fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            sdaModel.Fill(ds, "tblModelOutlay")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLModel.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            sdaSQLModel.Fill(ds, "tblModelOutlay")
        End If
        ' With no types in range, the tree stays empty after the Clear above.
        If ds.Tables("tblTypeOutlay").Rows.Count > 0 Then
            For Each drType In ds.Tables("tblTypeOutlay").Rows
                ' Each image is added before its node is created, so Count - 1 is that icon's
                ' index; for example, after a type and its two models, the next type gets index 3.
                iml1.Images.Add(Image.FromStream(New MemoryStream(CType(drType("fldIcoTypeOutlay"), Byte()))))
                Dim TypeNode As New TreeNode(drType("fldNameTypeOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' Inside the loop, these locals hide the message fields of the same names.
                Dim s1 As String = "fldKodTypeOutlay = '" + drType("fldKodTypeOutlay") + "' "  'это условие поиска для таблицы моделей где и по: "одному коду вида может быть несколько моделей конкретного вида" 
                Dim s2 As String = "fldNameModelOutlay" ' поле по которому нужно проводить сортировку выпадающего списка
                ' DataTable.Select filters the already loaded models by type code and sorts them
                ' by name, so no query per type is needed.
                Dim drModels() As DataRow = ds.Tables("tblModelOutlay").Select(s1, s2, DataViewRowState.CurrentRows)
                For Each drModel In drModels
                    iml1.Images.Add(Image.FromStream(New MemoryStream(CType(drModel("fldIcoModelOutlay"), Byte()))))
                    Dim ModelNode As New TreeNode(drModel("fldNameModelOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                    TypeNode.Nodes.Add(ModelNode)
                Next drModel
                trv1.Nodes.Add(TypeNode)
            Next drType
        End If
    End Sub
    ''' <summary>
    ''' The expense period pickers and their period button are usable only while ckb1 is checked;
    ''' Button1_Click also records this state in Senable.
    ''' </summary>
    Private Sub ckb1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb1.CheckStateChanged
        txt_d_x1_r.Enabled = ckb1.Checked
        txt_d_x2_r.Enabled = ckb1.Checked
        Button7.Enabled = ckb1.Checked
    End Sub

    ''' <summary>
    ''' Builds the selection filter from the tree, runs the check query with it, and opens the
    ''' report only if something matches.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim node_i, j, j1, j2, i As Integer
        Dim s, s1, s2, s3 As String
        Dim parTypeOutlay, parModelOutlay As Boolean
        s = ""
        strWhere = ""
        parModelOutlay = False
        parTypeOutlay = False
        s1 = ""
        Dim rr As repo_outlay
        ' Only top-level nodes are walked here, with their children visited inside; j1 counts
        ' checked types and j2 counts checked types plus checked models across all nodes so far.
        If trv1.GetNodeCount(False) > 0 Then ' проверяем наличие дочерних элементов 
            j1 = 0
            j2 = 0
            For node_i = 0 To trv1.GetNodeCount(False) - 1
                s2 = ""
                ' s2 holds this type's condition when its own box is checked; s collects the
                ' checked models of this type joined with " or ", and i counts them.
                If trv1.Nodes.Item(node_i).Checked = True Then
                    j1 += 1
                    j2 += 1
                    s2 &= " tblTypeOutlay.fldNameTypeOutlay='" & Replace(trv1.Nodes.Item(node_i).Text, "'", "''") & "'"
                End If
                If trv1.Nodes.Item(node_i).GetNodeCount(False) > 0 Then
                    s = ""
                    i = 0
                    For j = 0 To trv1.Nodes.Item(node_i).GetNodeCount(False) - 1
                        If trv1.Nodes.Item(node_i).Nodes.Item(j).Checked = True Then
                            i += 1
                            j2 += 1
                            If i <= 1 Then
                                s &= " tblModelOutlay.fldNameModelOutlay='" & Replace(trv1.Nodes.Item(node_i).Nodes.Item(j).Text, "'", "''") & "'"
                            Else
                                s &= " or tblModelOutlay.fldNameModelOutlay='" & Replace(trv1.Nodes.Item(node_i).Nodes.Item(j).Text, "'", "''") & "'"
                            End If
                        End If
                    Next
                End If
                ' s3 is the joiner placed before this node's group: empty for the first checked
                ' type, " or " after that; the checks below adjust it when only models are
                ' checked. For example, type A checked with models m1 and m2, then unchecked type
                ' B with model m3, gives ((A) and (m1 or m2)) or (m3).
                If j1 <= 1 Then
                    s3 = ""
                Else
                    s3 = " or "
                End If
                If Len(s2) > 0 And Len(s) > 0 Then
                    If Trim(s1).Length > 0 And Trim(s3).Length = 0 Then
                        s3 = " or "
                    End If
                    s1 = s1 & s3 & "((" & s2 & ") and (" & s & "))"
                End If
                ' Once more than one item has been checked so far, this switches to " or " even
                ' though no second type is checked.
                If j1 <= 1 And j2 > 1 Then
                    s3 = " or "
                End If
                ' When no type is checked yet and this node has two or more checked models, the
                ' joiner goes back to a blank; the branch below turns it into " or " again if s1
                ' already holds a group.
                If j1 < 1 And i > 1 Then
                    s3 = " "
                End If

                ' A checked type with no checked models selects the whole type.
                If Len(s2) > 0 And Len(s) = 0 Then
                    s1 = s1 & s3 & s2
                End If
                ' Models checked under an unchecked type form a bracketed group of their own.
                If Len(s2) = 0 And Len(s) > 0 Then
                    If Trim(s1).Length > 0 And Trim(s3).Length = 0 Then
                        s3 = " or "
                    End If
                    s1 = s1 & s3 & "(" & s & ") "
                End If

            Next
        End If
        strWhere = s1
        ' Cleared first so that the row count below reflects only this run.
        Ds_repo_seleOutlayItog1.tblModelOutlay.Clear()
        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then sdaItog.SelectCommand.Parameters("fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString)
            If TypeOfVersion = "1" Then sdaSQLItog.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaItog.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLItog.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If
        If TypeOfVersion = "0" Then
            sdaItog.SelectCommand.Parameters("fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLItog.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
        End If
        ' These shared values hold the reception and expense periods as date strings, with an
        ' empty start meaning no lower bound; they are set before the report form is opened.
        If txt_d_x1.Checked Then
            d_x1 = txt_d_x1.Value.ToShortDateString
        Else
            d_x1 = ""
        End If
        d_x2 = txt_d_x2.Value.ToShortDateString()
        If txt_d_x1_r.Checked Then
            d_x1_r = txt_d_x1_r.Value.ToShortDateString()
        Else
            d_x1_r = ""
        End If
        d_x2_r = txt_d_x2_r.Text
        Dim s_temp As String = ""

        ' The base command text is saved so it can be restored after Fill; without that, each
        ' click would stack another set of AND conditions onto the query. Single quotes in the
        ' bill number are doubled.
        If TypeOfVersion = "0" Then
            s_temp = sdaItog.SelectCommand.CommandText
            sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText +
                                                 IIf(Not Trim(txt_billnom.Text) = "", " AND tblArrivalOutlay.fldBillNom='" & Replace(Trim(txt_billnom.Text), "'", "''") & "'", "") +
                                                 IIf(txt_billdate.Checked, " AND tblArrivalOutlay.fldBillDate='" & txt_billdate.Value.ToShortDateString() & "'", "")
        End If
        If TypeOfVersion = "1" Then
            s_temp = sdaSQLItog.SelectCommand.CommandText
            sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText +
                     IIf(Not Trim(txt_billnom.Text) = "", " AND tblArrivalOutlay.fldBillNom='" & Replace(Trim(txt_billnom.Text), "'", "''") & "'", "") +
                     IIf(txt_billdate.Checked, " AND tblArrivalOutlay.fldBillDate='" & txt_billdate.Value.ToShortDateString() & "'", "")
        End If
        ' The tree filter is wrapped in brackets so its or-terms stay separate from the date and
        ' bill conditions.
        If Not Trim(strWhere) = "" Then
            If TypeOfVersion = "0" Then
                sdaItog.SelectCommand.CommandText = sdaItog.SelectCommand.CommandText + " AND (" + strWhere + ")"
            End If
            If TypeOfVersion = "1" Then
                sdaSQLItog.SelectCommand.CommandText = sdaSQLItog.SelectCommand.CommandText + " AND (" + strWhere + ")"

            End If
        End If
        ' Senable records whether the expense period is to be shown.
        If ckb1.Checked Then Senable = "1" Else Senable = "0"
        If TypeOfVersion = "0" Then
            sdaItog.Fill(Ds_repo_seleOutlayItog1)
            sdaItog.SelectCommand.CommandText = s_temp
        End If
        If TypeOfVersion = "1" Then
            sdaSQLItog.Fill(Ds_repo_seleOutlayItog1, "tblModelOutlay")
            sdaSQLItog.SelectCommand.CommandText = s_temp
        End If

        ' Any row means the selection matches at least one reception; the bill filters are then
        ' stored in billNom and billDate, and repo_outlay opens as a child of the same MDI parent.
        If Ds_repo_seleOutlayItog1.tblModelOutlay.Count > 0 Then
            billNom = Trim(txt_billnom.Text)
            If txt_billdate.Checked Then
                billDate = txt_billdate.Value.ToShortDateString()
            Else
                billDate = ""
            End If
            rr = New repo_outlay
            rr.MdiParent = Me.ParentForm
            rr.Show()
            ' strWhere is cleared once the form is open; it is also reset at the start of every
            ' click.
            strWhere = ""
        Else
            ' Me. selects the message fields rather than the locals s1 and s2 declared in this
            ' method.
            MsgBox(Me.s1, MsgBoxStyle.Exclamation, Me.s2)
        End If
    End Sub

    ''' <summary>
    ''' EnablePeriod is set to False before the dialog, and only a True value afterwards copies
    ''' d_x1Per and d_x2Per into the reception pickers; it is reset afterwards so the next use
    ''' starts from False.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        EnablePeriod = False
        Dim fdate As New frmPeriod
        fdate.ShowDialog(Me)
        fdate.Dispose()
        If EnablePeriod = True Then
            ' Each change of these values raises ValueChanged, which rebuilds the tree.
            txt_d_x1.Value = d_x1Per
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    ''' <summary>
    ''' Same flow as Button6_Click, but it fills the expense period pickers.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        EnablePeriod = False
        Dim fdate As New frmPeriod
        fdate.ShowDialog(Me)
        fdate.Dispose()
        If EnablePeriod = True Then
            txt_d_x1_r.Value = d_x1Per
            txt_d_x1_r.Checked = True
            txt_d_x2_r.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        show_html(instr_fileRep5)
    End Sub

    ''' <summary>
    ''' Rebuilding the tree drops every check mark, so changing a date clears the user's selection.
    ''' </summary>
    Private Sub txt_d_x1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_d_x1.ValueChanged
        init_trv()
    End Sub

    Private Sub txt_d_x2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_d_x2.ValueChanged
        init_trv()
    End Sub

End Class
