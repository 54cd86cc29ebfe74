' Builds and chains the selection lists of a costs report form, each narrowed to records dated
' within the range of two date pickers. init_comp sets English captions when Lang is "2" and, when
' TypeOfVersion is "1", creates SQL adapters whose queries take that date range. init_Payer fills
' the payer list. Choosing a payer reloads the addition list, narrowed to that payer, and choosing
' an addition resets a fixed three-item filter list. Two branches run side by side: one binds
' positional ? parameters for TypeOfVersion "0", the other binds named @ parameters for "1". Payer
' codes live in arr_Payer, index-aligned with cmbPayer's items, so init_Payer must fill both
' before the payer handler reads them.
Partial Public Class repo_SeleCostsOutlay
    Inherits parent

    Private Sub init_comp()
        '                                 отображение компонентов в лэнгвиче

        trv1.ImageList = iml1

        ' Only Lang "2" replaces captions and message strings here; any other value leaves the
        ' designer text and the current values of s, ss, sss and the others.
        If Lang = "2" Then
            Me.Text = "The costs of the wares"
            Label1.Text = "Initial date"
            GroupBox3.Text = " Period of arrivals "
            Label5.Text = "Final date"
            Button1.Text = "Next >>"

            Label2.Text = "Payer"
            Label3.Text = "Addition"
            ' GroupBox3 receives two captions in this block, and this later one is the one that
            ' stays.
            GroupBox3.Text = "Period of expenditure"
            Label6.Text = "Initial date"
            Label7.Text = "Final date"

            s2 = "Attention ..." : s1 = "On your inquiry nothing is found."
            s3 = "Name" : s4 = "Date of pay"
            s5 = "Payer" : s6 = "Sum" : s7 = "Course" : s8 = "Sum on course"
            s9 = "Subdivision" : s10 = "Employee" : s11 = "Addition" : s12 = "Note"

            s20 = "Excel is not found" : s21 = " - in device"
            s22 = "Date of output"

            ' s is the "all" entry that heads the payer and addition lists, and the payer handler
            ' compares the selected text against it; ss and sss are the other two filter choices.
            s = "All"
            ss = "The wares in warehouses"
            sss = "Everything, without the wares in warehouses"

        End If

        ' odc is given S_Con for every version, while the SQL branch below works on its own
        ' connection odc1 built from S_Con1.
        odc.ConnectionString = S_Con

        If TypeOfVersion = "0" Then
        End If

        If TypeOfVersion = "1" Then
            odc1 = New SqlClient.SqlConnection(S_Con1)

            ''''''''''''' sdaSQLFirm init
            sdaSQLFirm = New SqlClient.SqlDataAdapter("SELECT max(tblSprFirm.fldName) as fldName, max(tblSprFirm.fldKodFirm) as fldKodFirm FROM tblSprFirm INNER JOIN tblArrivalOutlay ON tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY fldName, fldKodFirm ", odc1)
            ' The payer query just built joins through tblMotionOutlay, so a payer appears only if
            ' one of its arrivals in the period has a movement row; grouping by name and code
            ' gives one row per pair.
            cb1 = New SqlClient.SqlCommandBuilder(sdaSQLFirm)
            ' The parameters are created without values; each fill sets @fldDate and @fldDate1
            ' before running.
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ''''''''''''' sdaSQLDop init
            sdaSQLDop = New SqlClient.SqlDataAdapter("SELECT max(tblSprDop.fldNameDop) as fldNameDop FROM tblSprDop INNER JOIN tblArrivalOutlay ON tblSprDop.fldKodAdd=tblArrivalOutlay.fldKodAdd INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY fldNameDop", odc1)
            ' The additions query has no payer condition yet; cmbPayer_SelectedValueChanged
            ' appends one and its parameter when a single payer is chosen.
            cb2 = New SqlClient.SqlCommandBuilder(sdaSQLDop)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ''''''''''''' sdaSQLType init
            sdaSQLType = New SqlClient.SqlDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY tblTypeOutlay.fldNameTypeOutlay", odc1)
            ' Grouping by the type name gives one row per distinct type of outlay found in the
            ' period.
            cb3 = New SqlClient.SqlCommandBuilder(sdaSQLType)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ''''''''''''' sdaSQLModel init
            sdaSQLModel = New SqlClient.SqlDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay, max(tblModelOutlay.fldNameModelOutlay) AS fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1)  GROUP BY tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay", odc1)
            ' Grouping by both names gives one row per distinct type-and-model pair.
            cb4 = New SqlClient.SqlCommandBuilder(sdaSQLModel)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ''''''''''''' sdaSQLMotion init
            sdaSQLMotion = New SqlClient.SqlDataAdapter("SELECT tblArrivalOutlay.fldWayBillDate as fldPayDate, tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblArrivalOutlay.fldPrice, tblMotionOutlay.fldKodArrivalOutlay, tblMotionOutlay.fldDateMotion, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodDevice, tblMotionOutlay.fldKodPeople, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldQMotion, tblMotionOutlay.fldOperator, tblMotionOutlay.fldSMotion, tblMotionOutlay.fldNote, tblSprPlace.fldName AS fldNamePlace, tblSprPlace.fldNetName AS fldNetName, tblSprPlace.fldHar AS fldHar, tblSprPlace.fldAdr AS fldAdr, tblSprShop.fldName AS fldNameShop, tblSprFirm.fldName AS fldNameFirm, tblSite.fldNameSite AS fldNameSite, 'xxx' AS fldNameDepot, 'xxx' AS fldNameType, 'xxx' AS fldNameModel, 'xxx' AS fldSerNom, 'xxx' AS fldInvNom, '0' AS Kod, tblTypeOutlay.fldNameTypeOutlay as fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay as fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) ", odc1)
            ' The movement query returns one row per tblMotionOutlay record, and its WHERE clause
            ' filters on the arrival date only.
            cb5 = New SqlClient.SqlCommandBuilder(sdaSQLMotion)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate2", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate3", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate4", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate5", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate6", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate7", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate8", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate9", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate10", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDate11", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion2", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion3", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion4", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion5", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion6", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion7", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion8", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion9", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion10", SqlDbType.DateTime)
            sdaSQLMotion.SelectCommand.Parameters.Add("@fldDateMotion11", SqlDbType.DateTime)
        End If
        ' Called last, once the adapters for the current version exist.
        set_perN(txt_d_x1, txt_d_x2)
    End Sub

    ''' <summary>
    ''' Reloads the payers for the chosen period into cmbPayer and arr_Payer. When none are found,
    ''' it disables and empties every list that depends on them.
    ''' </summary>
    Private Sub init_Payer()
        ' Clearing first keeps rows from an earlier period out of the list.
        Ds_repo_SeleCostsOutlay1.tblSprFirm.Clear()

        ' An unchecked start picker means no lower bound of its own, so d_Def is used instead.
        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then sdaFirm.SelectCommand.Parameters("fldDate").Value = txt_d_x1.Value.ToShortDateString
            ' Going through ToShortDateString and CDate drops the time of day. For example, a
            ' picker value of 14:30 on some day is sent as midnight of that day.
            If TypeOfVersion = "1" Then sdaSQLFirm.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaFirm.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLFirm.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If

        ' The "0" command binds by position: the first ? takes fldDate and the second takes
        ' fldDate1, so the parameter order matters, not the names.
        If TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.Parameters("fldDate1").Value = txt_d_x2.Value.ToShortDateString
            sdaFirm.SelectCommand.CommandText = "SELECT max(tblSprFirm.fldName) as fldName, max(tblSprFirm.fldKodFirm) as fldKodFirm FROM (tblSprFirm INNER JOIN tblArrivalOutlay ON tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer) INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) GROUP BY fldName, fldKodFirm"
            sdaFirm.Fill(Ds_repo_SeleCostsOutlay1)
        End If

        If TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            sdaSQLFirm.SelectCommand.CommandText = "SELECT max(tblSprFirm.fldName) as fldName, max(tblSprFirm.fldKodFirm) as fldKodFirm FROM tblSprFirm INNER JOIN tblArrivalOutlay ON tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY fldName, fldKodFirm"
            ' The table name is given so the rows land in tblSprFirm rather than a default table.
            sdaSQLFirm.Fill(Ds_repo_SeleCostsOutlay1, "tblSprFirm")
        End If

        cmbPayer.Items.Clear()
        Dim i As Integer
        ' The list is rebuilt only when at least one payer was found.
        If Ds_repo_SeleCostsOutlay1.tblSprFirm.Count > 0 Then
            cmbPayer.Items.Add(s)
            ' Slot 0 holds the "all" caption and slot i+1 holds the code of row i, so combo index
            ' n always maps to arr_Payer(n). For example, the third row (i = 2) sits at index 3.
            ' arr_Payer needs room for Count + 1 entries.
            arr_Payer(0) = s

            For i = 0 To Ds_repo_SeleCostsOutlay1.tblSprFirm.Count - 1 Step 1
                cmbPayer.Items.Add(Trim(Ds_repo_SeleCostsOutlay1.tblSprFirm(i).fldName))
                arr_Payer(i + 1) = Trim(Ds_repo_SeleCostsOutlay1.tblSprFirm(i).fldKodFirm)
            Next i

            cmbPayer.Enabled = True
            ' Setting the index raises SelectedValueChanged, which runs
            ' cmbPayer_SelectedValueChanged and, through it, refills the additions and the filter
            ' list.
            cmbPayer.SelectedIndex = 0
        Else
            ' An empty period switches off the whole chain below the payer, including the tree and
            ' its images.
            cmbPayer.Enabled = False
            cmbPayer.Items.Clear()

            cmbAdd.Enabled = False
            cmbAdd.Items.Clear()

            cmbFilter.Enabled = False
            cmbFilter.Items.Clear()

            trv1.Nodes.Clear()
            iml1.Images.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Reloads the additions for the selected payer, or for all payers when the "all" entry is
    ''' chosen, within the same date range.
    ''' </summary>
    Private Sub cmbPayer_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPayer.SelectedValueChanged
        Dim i As Integer
        ' This local s hides the field, so the field is read as Me.s throughout this handler.
        Dim s As String
        Dim kodPayer As String = Nothing

        s = cmbPayer.Items(cmbPayer.SelectedIndex)
        ' Any item other than the "all" caption is a single payer, whose code comes from the slot
        ' with the same index.
        If s <> Me.s Then
            kodPayer = arr_Payer(cmbPayer.SelectedIndex)
            ' The clause is written with ?, so the "0" command can use it directly; the "1" branch
            ' rewrites it to a named parameter.
            s = " and tblArrivalOutlay.fldKodPayer= ? "
        Else
            s = ""
        End If


        ' Cleared so additions from the previous payer do not remain.
        Ds_repo_SeleCostsOutlay1.tblSprDop.Clear()

        If txt_d_x1.Checked Then
            If TypeOfVersion = "0" Then sdaDop.SelectCommand.Parameters("fldDate").Value = txt_d_x1.Value.ToShortDateString
            If TypeOfVersion = "1" Then sdaSQLDop.SelectCommand.Parameters("@fldDate").Value = CDate(txt_d_x1.Value.ToShortDateString.Trim)
        Else
            If TypeOfVersion = "0" Then sdaDop.SelectCommand.Parameters("fldDate").Value = d_Def
            If TypeOfVersion = "1" Then sdaSQLDop.SelectCommand.Parameters("@fldDate").Value = d_Def
        End If

        If TypeOfVersion = "0" Then
            sdaDop.SelectCommand.Parameters("fldDate1").Value = txt_d_x2.Value.ToShortDateString
            ' Removing the parameter before adding it keeps at most one payer parameter across
            ' repeated selections. Appending it after the two dates matches the third ? in the
            ' text, and it is absent exactly when the clause is empty.
            If sdaDop.SelectCommand.Parameters.Contains("fldKodPayer") Then sdaDop.SelectCommand.Parameters.RemoveAt("fldKodPayer")
            If kodPayer IsNot Nothing Then sdaDop.SelectCommand.Parameters.AddWithValue("fldKodPayer", kodPayer)
            sdaDop.SelectCommand.CommandText = "SELECT max(tblSprDop.fldNameDop) as fldNameDop FROM (tblSprDop INNER JOIN tblArrivalOutlay ON tblSprDop.fldKodAdd=tblArrivalOutlay.fldKodAdd) INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & s & " GROUP BY fldNameDop"
            sdaDop.Fill(Ds_repo_SeleCostsOutlay1)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDop.SelectCommand.Parameters("@fldDate1").Value = CDate(txt_d_x2.Value.ToShortDateString.Trim)
            If sdaSQLDop.SelectCommand.Parameters.Contains("@fldKodPayer") Then sdaSQLDop.SelectCommand.Parameters.RemoveAt("@fldKodPayer")
            If kodPayer IsNot Nothing Then sdaSQLDop.SelectCommand.Parameters.AddWithValue("@fldKodPayer", kodPayer)
            ' Replace turns the ? into @fldKodPayer. When "all" is chosen, s is empty and the
            ' command text has no payer condition.
            sdaSQLDop.SelectCommand.CommandText = "SELECT max(tblSprDop.fldNameDop) as fldNameDop FROM tblSprDop INNER JOIN tblArrivalOutlay ON tblSprDop.fldKodAdd=tblArrivalOutlay.fldKodAdd INNER JOIN tblMotionOutlay ON tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay  WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " & s.Replace("?", "@fldKodPayer") & " GROUP BY fldNameDop"
            sdaSQLDop.Fill(Ds_repo_SeleCostsOutlay1, "tblSprDop")
        End If

        cmbAdd.Items.Clear()

        If Ds_repo_SeleCostsOutlay1.tblSprDop.Count > 0 Then
            ' Unlike the payers, the additions keep no code array, only their trimmed names behind
            ' the "all" entry.
            cmbAdd.Items.Add(Me.s)

            For i = 0 To Ds_repo_SeleCostsOutlay1.tblSprDop.Count - 1 Step 1
                cmbAdd.Items.Add(Trim(Ds_repo_SeleCostsOutlay1.tblSprDop(i).fldNameDop))
            Next i

            cmbAdd.Enabled = True
            ' Selecting index 0 fires cmbAdd_SelectedValueChanged, which rebuilds the filter list.
            cmbAdd.SelectedIndex = 0
        Else
            ' With no additions, the filter list is switched off too, while the payer list and the
            ' tree stay as they are.
            cmbAdd.Enabled = False
            cmbAdd.Items.Clear()

            cmbFilter.Enabled = False
            cmbFilter.Items.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Re-enables the filter list and refills it with the three fixed choices in the order s, ss,
    ''' sss, then selects the first.
    ''' </summary>
    Private Sub init_filter()
        cmbFilter.Enabled = True
        cmbFilter.Items.Clear()
        cmbFilter.Items.Add(Me.s)
        cmbFilter.Items.Add(Me.ss)
        cmbFilter.Items.Add(Me.sss)
        cmbFilter.SelectedIndex = 0
    End Sub

    Private Sub cmbAdd_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAdd.SelectedValueChanged
        ' Each change of addition, including the one made when the list is refilled, puts the
        ' filter back to its first choice.
        init_filter()
    End Sub

End Class
