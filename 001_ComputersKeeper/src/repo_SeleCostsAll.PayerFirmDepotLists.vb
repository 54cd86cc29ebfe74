' Builds the cascading filter lists for a cost report form. Changing the date range reloads the
' payer list, and picking a payer reloads the firm and depot lists. Each loader rewrites the SQL
' for one of two back ends chosen by Module_main.TypeOfVersion: "0" uses OleDb adapters with
' positional ? placeholders, and "1" uses SqlClient adapters with named @ parameters. It then
' fills a table in the shared DataSet ds. Each combo starts with the entry s and keeps a parallel
' code array whose index matches the combo index. An empty result clears and disables that combo
' and the lists that depend on it.
Imports System.Data.OleDb
Imports Computers_Keeper.Module_report
Imports Computers_Keeper.Module_main
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class repo_SeleCostsAll
    Inherits parent


    ''' <summary>
    ''' Opens frmPeriod to pick a period for the txt_d_x1_r/txt_d_x2_r pickers. The dialog reports
    ''' back only through the shared fields Module_main.EnablePeriod, d_x1Per and d_x2Per.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The flag is cleared before showing the dialog, so a value left over from an earlier call
        ' cannot be taken as a confirmed choice.
        Module_main.EnablePeriod = False
        Dim oForm As New frmPeriod
        oForm.ShowDialog(Me)
        oForm.Dispose()
        ' EnablePeriod is True only if the dialog set it. Otherwise the pickers keep their values,
        ' and the lower bound is switched on only when a period was accepted.
        If Module_main.EnablePeriod Then
            txt_d_x1_r.Value = Module_main.d_x1Per
            txt_d_x1_r.Checked = True
            txt_d_x2_r.Value = Module_main.d_x2Per
        End If
        ' The flag is reset afterwards so no other caller of frmPeriod sees this form's result.
        Module_main.EnablePeriod = False
    End Sub
    ''' <summary>
    ''' Same flow as Button2_Click but aimed at d_x1/d_x2. Assigning their values raises the
    ''' ValueChanged handlers below, which reload the payer list.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Module_main.EnablePeriod = False
        Dim oForm As New frmPeriod
        oForm.ShowDialog(Me)
        oForm.Dispose()
        If Module_main.EnablePeriod Then
            d_x1.Value = Module_main.d_x1Per
            d_x1.Checked = True
            d_x2.Value = Module_main.d_x2Per
        End If
        Module_main.EnablePeriod = False
    End Sub
    ''' <summary>
    ''' Each seek button hands its own combo to Module_main.cmbSeek. The combo-to-button pairing is
    ''' the only difference between these handlers.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Module_main.cmbSeek(Me.cmb_Payer)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Module_main.cmbSeek(Me.cmb_firm)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Module_main.cmbSeek(Me.cmb_shop)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Module_main.cmbSeek(Me.cmb_site)
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Module_main.cmbSeek(Me.cmb_depot)
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Module_main.cmbSeek(Me.cmb_dop)
    End Sub


    ''' <summary>
    ''' Both date bounds feed the payer query, so a change to either one rebuilds the whole cascade
    ''' starting from payers.
    ''' </summary>
    Private Sub d_x1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_x1.ValueChanged
        init_Payer()
    End Sub
    Private Sub d_x2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_x2.ValueChanged
        init_Payer()
    End Sub
    ''' <summary>
    ''' Reloads payers who have either a device posted in the date range or an arrival outlay with a
    ''' motion record dated in the range. It then refills cmb_Payer and arr_Payer so that combo
    ''' index i maps to arr_Payer(i).
    ''' </summary>
    Private Sub init_Payer()
        Dim i As Integer
        ' DataAdapter.Fill adds rows to an existing table, so the old rows are removed first.
        ' Without this, each reload would pile up duplicate payers.
        If ds.Tables.Contains("tblSprFirm") Then
            ds.Tables("tblSprFirm").Rows.Clear()
        End If
        If Module_main.TypeOfVersion = "0" Then
            ' The UNION joins the device-based payers with the outlay-based ones and drops
            ' duplicates. Only the device half gets the fldPrice<>0 filter when CheckNull is
            ' unchecked. sAdd is appended to both halves, and the ORDER BY covers the combined
            ' result.
            sdaPayer.SelectCommand.CommandText = "SELECT distinctrow " & " tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm" & " FROM tblSprFirm, tblDevice" & " WHERE tblSprFirm.fldKodFirm=tblDevice.fldKodPayer" & " AND (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?)" & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaPayer.SelectCommand.CommandText = sdaPayer.SelectCommand.CommandText & " UNION SELECT distinctrow " & " tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm" & " FROM tblSprFirm, tblArrivalOutlay, tblMotionOutlay" & " WHERE tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer" & " AND tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay" & " AND (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & sAdd & " Order BY fldNameFirm, fldKodFirm "
        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLPayer.SelectCommand.CommandText = "SELECT distinct " & " tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm" & " FROM tblSprFirm, tblDevice" & " WHERE tblSprFirm.fldKodFirm=tblDevice.fldKodPayer" & " AND (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1)" & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaSQLPayer.SelectCommand.CommandText = sdaSQLPayer.SelectCommand.CommandText & " UNION SELECT distinct " & " tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm" & " FROM tblSprFirm, tblArrivalOutlay, tblMotionOutlay" & " WHERE tblSprFirm.fldKodFirm=tblArrivalOutlay.fldKodPayer" & " AND tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay" & " AND (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " & sAdd & " Order BY fldNameFirm, fldKodFirm "
        End If
        ' The lower bound comes from d_x1 only when its checkbox is ticked; otherwise
        ' Module_main.d_Def is used. The round trip through ToShortDateString drops the time of
        ' day, so a picker at 15:30 on a day still includes rows stamped earlier that day.
        If d_x1.Checked Then
            If Module_main.TypeOfVersion = "0" Then
                ' With OleDb the ? markers are bound by position, not by name. The adapter's
                ' parameter collection must therefore list the device pair before the outlay pair,
                ' in query order; these lookups only set values.
                sdaPayer.SelectCommand.Parameters.Item("fldDatePost").Value = CType(d_x1.Value.ToShortDateString, Date)
                sdaPayer.SelectCommand.Parameters.Item("fldDate").Value = CType(d_x1.Value.ToShortDateString, Date)
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost").Value = CType(d_x1.Value.ToShortDateString, Date)
                sdaSQLPayer.SelectCommand.Parameters.Item("@fldDate").Value = CType(d_x1.Value.ToShortDateString, Date)
            End If
        Else
            If Module_main.TypeOfVersion = "0" Then
                sdaPayer.SelectCommand.Parameters.Item("fldDatePost").Value = Module_main.d_Def
                sdaPayer.SelectCommand.Parameters.Item("fldDate").Value = Module_main.d_Def
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost").Value = Module_main.d_Def
                sdaSQLPayer.SelectCommand.Parameters.Item("@fldDate").Value = Module_main.d_Def
            End If
        End If
        ' The upper bound always comes from d_x2, whatever d_x1.Checked says.
        If Module_main.TypeOfVersion = "0" Then
            sdaPayer.SelectCommand.Parameters.Item("fldDatePost1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaPayer.SelectCommand.Parameters.Item("fldDate1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaPayer.Fill(ds, "tblSprFirm")
        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLPayer.SelectCommand.Parameters.Item("@fldDatePost1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaSQLPayer.SelectCommand.Parameters.Item("@fldDate1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaSQLPayer.Fill(ds, "tblSprFirm")
        End If
        ' The combo is rebuilt from the fresh table so its indexes stay in step with arr_Payer.
        cmb_Payer.Items.Clear()
        If ds.Tables("tblSprFirm").Rows.Count > 0 Then
            ' Slot 0 holds s in both the combo and the array. Later code compares the selected
            ' text with s to decide whether to filter by payer.
            cmb_Payer.Items.Add(s)
            arr_Payer(0) = s
            ' Row i goes to combo index i+1 and arr_Payer(i+1). For example, 3 rows give 4 combo
            ' items and codes in arr_Payer(1) to arr_Payer(3). The array must hold at least the
            ' row count plus one.
            For i = 0 To ds.Tables("tblSprFirm").Rows.Count - 1
                cmb_Payer.Items.Add(Trim(CType(ds.Tables("tblSprFirm").Rows(i).Item("fldNameFirm"), String)))
                arr_Payer(i + 1) = Trim(CType(ds.Tables("tblSprFirm").Rows(i).Item("fldKodFirm"), String))
            Next
            cmb_Payer.Enabled = True
            ' Selecting index 0 raises SelectedValueChanged, which reloads the firm and depot
            ' lists for the s entry.
            cmb_Payer.SelectedIndex = 0
        Else
            ' No payers means nothing downstream can match, so every dependent combo, both device
            ' and outlay trees, and their image lists are emptied and disabled.
            cmb_Payer.Enabled = False
            cmb_Payer.Items.Clear()
            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            cmb_depot.Items.Clear()
            cmb_depot.Enabled = False
            cmb_dop.Items.Clear()
            cmb_dop.Enabled = False
            trvDevice.Nodes.Clear()
            ImageDevice.Images.Clear()
            trvOutlay.Nodes.Clear()
            ImageOutlay.Images.Clear()
        End If
    End Sub

    ''' <summary>
    ''' init_Firm runs first and may disable cmb_depot on an empty result. init_Depot then runs its
    ''' own query and re-enables the depot list if it finds rows, so the depot state always reflects
    ''' its own query.
    ''' </summary>
    Private Sub cmb_Payer_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Payer.SelectedValueChanged
        init_Firm()
        init_Depot()
    End Sub

    Private Sub init_Firm()
        Dim i As Integer
        Dim str As String
        ' The selected text is read from the combo, but the code comes from arr_Payer at the same
        ' index. The two must stay aligned.
        str = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If str <> s Then
            ' Any entry other than s adds a payer condition on tblDevice.fldKodPayer; s leaves the
            ' query unfiltered by payer.
            str = " and tblDevice.fldKodPayer= '" & arr_Payer(cmb_Payer.SelectedIndex) & "' "
        Else
            str = ""
        End If
        ' The previous firm rows are cleared because Fill would otherwise add to them.
        If ds.Tables.Contains("tblSprFirm1") Then
            ds.Tables("tblSprFirm1").Rows.Clear()
        End If
        If Module_main.TypeOfVersion = "0" Then
            ' Firms come only from tblDevice, matched on fldKodFirm and limited to the date range,
            ' the optional payer and price filters, and sAdd, sorted by name.
            sdaFirm.SelectCommand.CommandText = "SELECT distinctrow " & "tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm  " & "FROM tblSprFirm, tblDevice " & "WHERE tblSprFirm.fldKodFirm=tblDevice.fldKodFirm " & "AND (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & str & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " Order BY tblSprFirm.fldName"

        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.CommandText = "SELECT distinct " & "tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm  " & "FROM tblSprFirm, tblDevice " & "WHERE tblSprFirm.fldKodFirm=tblDevice.fldKodFirm " & "AND (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & str & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd & " ORDER BY tblSprFirm.fldName "
        End If
        ' Both members of each bound pair get the same value: lower for fldDatePost and
        ' fldDatePost2, upper for fldDatePost1 and fldDatePost3.
        If d_x1.Checked Then
            If Module_main.TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost").Value = CType(d_x1.Value.ToShortDateString, Date)
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost2").Value = CType(d_x1.Value.ToShortDateString, Date)
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost").Value = CType(d_x1.Value.ToShortDateString, Date)
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost2").Value = CType(d_x1.Value.ToShortDateString, Date)
            End If
        Else
            If Module_main.TypeOfVersion = "0" Then
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost").Value = Module_main.d_Def
                sdaFirm.SelectCommand.Parameters.Item("fldDatePost2").Value = Module_main.d_Def
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost").Value = Module_main.d_Def
                sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost2").Value = Module_main.d_Def
            End If
        End If
        If Module_main.TypeOfVersion = "0" Then
            sdaFirm.SelectCommand.Parameters.Item("fldDatePost1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaFirm.SelectCommand.Parameters.Item("fldDatePost3").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaFirm.Fill(ds, "tblSprFirm1")
        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost1").Value = CType(d_x2.Value.ToShortDateString.Trim, Date)
            sdaSQLFirm.SelectCommand.Parameters.Item("@fldDatePost3").Value = CType(d_x2.Value.ToShortDateString.Trim, Date)
            sdaSQLFirm.Fill(ds, "tblSprFirm1")
        End If
        ' Same layout as the payer list: s at index 0, then row i at index i+1 with its code in
        ' arrFirm(i+1).
        cmb_firm.Items.Clear()
        If ds.Tables("tblSprFirm1").Rows.Count > 0 Then
            cmb_firm.Items.Add(s)
            arrFirm(0) = s
            For i = 0 To ds.Tables("tblSprFirm1").Rows.Count - 1
                cmb_firm.Items.Add(Trim(ds.Tables("tblSprFirm1").Rows(i).Item("fldNameFirm")))
                arrFirm(i + 1) = ds.Tables("tblSprFirm1").Rows(i).Item("fldKodFirm")
            Next
            cmb_firm.Enabled = True
            cmb_firm.SelectedIndex = 0
        Else
            ' With no firms, the firm, shop, site and depot combos are cleared and disabled.
            ' cmb_dop is left alone here.
            cmb_firm.Enabled = False
            cmb_firm.Items.Clear()
            cmb_shop.Items.Clear()
            cmb_shop.Enabled = False
            cmb_site.Items.Clear()
            cmb_site.Enabled = False
            cmb_depot.Items.Clear()
            cmb_depot.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads depots from two sources: devices in the date range, and outlay motions whose arrival
    ''' is dated in the range. Both are limited to the selected payer when one is chosen.
    ''' </summary>
    Private Sub init_Depot()
        Dim i As Integer
        Dim str, str1 As String
        ' Two payer conditions are built from the same selection because the halves filter
        ' different tables: str on tblDevice and str1 on tblArrivalOutlay.
        str = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If str <> s Then
            str = " and tblDevice.fldKodPayer= '" & arr_Payer(cmb_Payer.SelectedIndex) & "' "
        Else
            str = ""
        End If
        str1 = cmb_Payer.Items(cmb_Payer.SelectedIndex)
        If str1 <> s Then
            str1 = " and tblArrivalOutlay.fldKodPayer= '" & arr_Payer(cmb_Payer.SelectedIndex) & "' "
        Else
            str1 = ""
        End If
        If ds.Tables.Contains("tblSprDepot") Then
            ds.Tables("tblSprDepot").Rows.Clear()
        End If
        If Module_main.TypeOfVersion = "0" Then
            ' The device half carries the optional price filter; the outlay half does not. The
            ' depot on the outlay side comes from tblMotionOutlay, not from the arrival record.
            sdaDepot.SelectCommand.CommandText = "SELECT distinctrow " & "tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & " FROM tblSprDepot, tblDevice" & " WHERE tblSprDepot.fldKodDepot=tblDevice.fldKodDepot" & " AND (tblDevice.fldDatePost>=?) and (tblDevice.fldDatePost<=?) " & str & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaDepot.SelectCommand.CommandText = sdaDepot.SelectCommand.CommandText & _
           " UNION SELECT distinctrow tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & _
           " FROM tblSprDepot, tblArrivalOutlay, tblMotionOutlay" & _
           " WHERE tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay" & _
           " AND tblSprDepot.fldKodDepot=tblMotionOutlay.fldKodDepot" & _
           " AND (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & str1 & sAdd & " ORDER BY fldNameDepot"
        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.CommandText = "SELECT distinct " & "tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & _
                " FROM tblSprDepot, tblDevice" & _
                " WHERE tblSprDepot.fldKodDepot=tblDevice.fldKodDepot" & _
                " AND (tblDevice.fldDatePost>=@fldDatePost) and (tblDevice.fldDatePost<=@fldDatePost1) " & str & IIf(CheckNull.Checked = False, " and tblDevice.fldPrice<>0 ", "") & sAdd
            sdaSQLDepot.SelectCommand.CommandText = sdaSQLDepot.SelectCommand.CommandText & _
           " UNION SELECT distinct tblSprDepot.fldName AS fldNameDepot, tblSprDepot.fldKodDepot" & _
           " FROM tblSprDepot, tblArrivalOutlay, tblMotionOutlay" & _
           " WHERE tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay" & _
           " AND tblSprDepot.fldKodDepot=tblMotionOutlay.fldKodDepot" & _
           " AND (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " & str1 & sAdd & " ORDER BY fldNameDepot"
        End If
        ' Lower and upper bounds follow the same rules as in init_Payer: d_x1 only when checked,
        ' otherwise Module_main.d_Def, and d_x2 always as the upper bound.
        If d_x1.Checked Then
            If Module_main.TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters.Item("fldDatePost").Value = CType(d_x1.Value.ToShortDateString, Date)
                sdaDepot.SelectCommand.Parameters.Item("fldDate").Value = CType(d_x1.Value.ToShortDateString, Date)
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters.Item("@fldDatePost").Value = CType(d_x1.Value.ToShortDateString.Trim, Date)
                sdaSQLDepot.SelectCommand.Parameters.Item("@fldDate").Value = CType(d_x1.Value.ToShortDateString.Trim, Date)
            End If
        Else
            If Module_main.TypeOfVersion = "0" Then
                sdaDepot.SelectCommand.Parameters.Item("fldDatePost").Value = Module_main.d_Def
                sdaDepot.SelectCommand.Parameters.Item("fldDate").Value = Module_main.d_Def
            End If
            If Module_main.TypeOfVersion = "1" Then
                sdaSQLDepot.SelectCommand.Parameters.Item("@fldDatePost").Value = Module_main.d_Def
                sdaSQLDepot.SelectCommand.Parameters.Item("@fldDate").Value = Module_main.d_Def
            End If
        End If
        If Module_main.TypeOfVersion = "0" Then
            sdaDepot.SelectCommand.Parameters.Item("fldDatePost1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaDepot.SelectCommand.Parameters.Item("fldDate1").Value = CType(d_x2.Value.ToShortDateString, Date)
            sdaDepot.Fill(ds, "tblSprDepot")
        End If
        If Module_main.TypeOfVersion = "1" Then
            sdaSQLDepot.SelectCommand.Parameters.Item("@fldDatePost1").Value = CType(d_x2.Value.ToShortDateString.Trim, Date)
            sdaSQLDepot.SelectCommand.Parameters.Item("@fldDate1").Value = CType(d_x2.Value.ToShortDateString.Trim, Date)
            sdaSQLDepot.Fill(ds, "tblSprDepot")
        End If
        ' The depot list has two fixed leading entries, so data rows start at index 2.
        cmb_depot.Items.Clear()
        If ds.Tables("tblSprDepot").Rows.Count > 0 Then
            cmb_depot.Items.Add(s)
            arrDepot(0) = s

            ' Index 1 holds ss, mirrored in arrDepot(1).
            cmb_depot.Items.Add(ss)
            arrDepot(1) = ss


            ' Row i maps to combo index i+2 and arrDepot(i+2). For example, 2 depots give 4 items,
            ' with codes in arrDepot(2) and arrDepot(3).
            For i = 0 To ds.Tables("tblSprDepot").Rows.Count - 1
                cmb_depot.Items.Add(Trim(ds.Tables("tblSprDepot").Rows(i).Item("fldNameDepot")))
                arrDepot(i + 2) = ds.Tables("tblSprDepot").Rows(i).Item("fldKodDepot")
            Next
            cmb_depot.Enabled = True
            ' The default selection is the ss entry at index 1, not the s entry at index 0.
            cmb_depot.SelectedIndex = 1
        Else
            cmb_depot.Enabled = False
            cmb_depot.Items.Clear()
        End If
        ' cmb_dop is cleared only when both the depot and site combos are disabled. If either
        ' still has data, cmb_dop keeps its current contents.
        If (cmb_depot.Enabled = False) And (cmb_site.Enabled = False) Then
            cmb_dop.Enabled = False
            cmb_dop.Items.Clear()
        End If
    End Sub

End Class
