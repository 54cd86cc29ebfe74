' Generates bulk test rows in tblDevice and renumbers placeholder type names. Button3_Click loads
' the place codes and seven lookup tables into one DataSet. For each place it builds twenty device
' rows, each taking the next code from every lookup table in a round-robin cycle. The remaining
' fields get "?", "xxx", zero or False. Each row is saved on its own through add_Row and
' update_table. Button3_Click_1 gives each type named "?" a numbered name and saves it at once.
Imports System
Imports System.Data
Imports System.Data.OleDb
Partial Public Class frmArrival
    Inherits parent

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cb As OleDbCommandBuilder
        Dim da, da1 As OleDbDataAdapter
        Dim dr, dr1 As DataRow
        Dim ds, ds1 As New DataSet

        ' Filling from a one-row query and then clearing leaves an empty tblDevice table that
        ' keeps the real column schema, so NewRow below has every device column; the command
        ' builder derives the adapter's insert and update commands from this select.
        da = New OleDbDataAdapter("Select top 1 * from tblDevice", odc)
        cb = New OleDbCommandBuilder(da)
        da.Fill(ds, "tblDevice")
        ds.Clear()

        Dim da2, da3, da4, da5, da6, da7, da8 As OleDbDataAdapter
        da1 = New OleDbDataAdapter("Select fldKodPlace from tblSprPlace", odc)
        da1.Fill(ds1, "tblSprPlace")

        da2 = New OleDbDataAdapter("select fldKodType, fldKodModel from tblSprModel", odc)
        da2.Fill(ds1, "tblSprModel")

        da3 = New OleDbDataAdapter("select fldKodSupplier from tblSprSupplier", odc)
        da3.Fill(ds1, "tblSprSupplier")

        da4 = New OleDbDataAdapter("select fldKodState from tblSprState", odc)
        da4.Fill(ds1, "tblSprState")

        da5 = New OleDbDataAdapter("select fldKodDriver from tblSprDriver", odc)
        da5.Fill(ds1, "tblSprDriver")

        da6 = New OleDbDataAdapter("select fldKodLiquidate from tblSprLiquidate", odc)
        da6.Fill(ds1, "tblSprLiquidate")

        da7 = New OleDbDataAdapter("select fldKodPlacing from tblSprPlacing", odc)
        da7.Fill(ds1, "tblSprPlacing")

        da8 = New OleDbDataAdapter("select fldKodAdd from tblSprDop", odc)
        da8.Fill(ds1, "tblSprDop")
        Dim dr2, dr3, dr4, dr5, dr6, dr7, dr9 As DataRow
        Dim ser, k1, k2, k3, k4, k5, k6, k7 As Integer
        Dim si As Integer = 0
        k1 = 0
        k2 = 0
        k3 = 0
        k4 = 0
        k5 = 0
        k6 = 0
        k7 = 0
        ' k1 to k7 are not reset per place, so the cycles run on across places: with 3 models,
        ' place one uses model rows 0,1,2,0,… and, since 20 mod 3 is 2, place two starts at model
        ' row 2. Each lookup table must hold at least one row, or Rows(0) throws.
        For Each dr1 In ds1.Tables("tblSprPlace").Rows
            si = si + 1
            For ser = 1 To 20
                ' The current row is read before the index advances, and the index wraps to 0
                ' after the last row; the same pattern repeats for each lookup table below.
                dr2 = ds1.Tables("tblSprModel").Rows(k1)
                If k1 < ds1.Tables("tblSprModel").Rows.Count - 1 Then
                    k1 = k1 + 1
                Else
                    k1 = 0
                End If
                dr3 = ds1.Tables("tblSprSupplier").Rows(k2)
                If k2 < ds1.Tables("tblSprSupplier").Rows.Count - 1 Then
                    k2 = k2 + 1
                Else
                    k2 = 0
                End If
                dr4 = ds1.Tables("tblSprState").Rows(k3)
                If k3 < ds1.Tables("tblSprState").Rows.Count - 1 Then
                    k3 = k3 + 1
                Else
                    k3 = 0
                End If
                dr5 = ds1.Tables("tblSprDriver").Rows(k4)
                If k4 < ds1.Tables("tblSprDriver").Rows.Count - 1 Then
                    k4 = k4 + 1
                Else
                    k4 = 0
                End If
                dr6 = ds1.Tables("tblSprLiquidate").Rows(k5)
                If k5 < ds1.Tables("tblSprLiquidate").Rows.Count - 1 Then
                    k5 = k5 + 1
                Else
                    k5 = 0
                End If
                dr7 = ds1.Tables("tblSprPlacing").Rows(k6)
                If k6 < ds1.Tables("tblSprPlacing").Rows.Count - 1 Then
                    k6 = k6 + 1
                Else
                    k6 = 0
                End If
                dr9 = ds1.Tables("tblSprDop").Rows(k7)
                If k7 < ds1.Tables("tblSprDop").Rows.Count - 1 Then
                    k7 = k7 + 1
                Else
                    k7 = 0
                End If


                ' This removes the row saved in the previous pass, so tblDevice holds only the row
                ' built in this pass when add_Row and update_table run.
                ds.Clear()
                dr = ds.Tables("tblDevice").NewRow

                ' fldKodDevice is filled by add_tmp before the other fields, and the same column
                ' name is passed to add_Row and update_table below.
                add_tmp(dr, "fldKodDevice")
                dr("fldKodPlace") = dr1("fldKodPlace")
                dr("fldKodPeople") = "xxx"
                ' Type and model come from the same tblSprModel row, so each generated device
                ' keeps a type/model pair that exists in the model table.
                dr("fldKodType") = dr2("fldKodType")

                dr("fldKodModel") = dr2("fldKodModel")
                dr("fldKodSupplier") = dr3("fldKodSupplier")
                dr("fldSerNom") = "?"
                dr("fldInvNom") = "?"

                dr("fldWayBillNom") = "?"
                dr("fldWayBillDate") = "?"
                dr("fldBillNom") = "?"
                dr("fldBillDate") = "?"

                dr("fldDatePost") = Today
                dr("fldPayNom") = "?"
                dr("fldPayDate") = "?"
                dr("fldGarNom") = "?"
                dr("fldGarDate") = "?"

                dr("fldGarPeriod") = "?"
                dr("fldGarTo") = "?"
                dr("fldPrice") = 0
                dr("fldKodState") = dr4("fldKodState")
                dr("fldKodDriver") = dr5("fldKodDriver")

                dr("fldMakeDate") = "?"
                dr("fldLiquidate") = "?"
                dr("fldKodLiquidate") = dr6("fldKodLiquidate")
                dr("fldKompl") = False

                dr("fldDatePlacing") = Today
                dr("fldFioPlacing") = "?"
                dr("fldKodPlacing") = dr7("fldKodPlacing")
                dr("fldProf") = "?"
                dr("fldHistoryProf") = False

                dr("fldHistoryMove") = False
                dr("fldKodDevice1") = "xxx"
                dr("fldKodDepot") = "xxx"
                dr("fldOperator") = user_fio

                dr("fldNote") = "?"
                dr("fldRas") = True
                dr("fldKodDeviceOld") = "xxx"
                dr("fldCourseU") = 0
                dr("fldPriceU") = 0

                ' This query runs again for every generated row and takes the first firm code that
                ' tblSprFirm returns.
                dr("fldKodPayer") = tblCommand1("select top 1 fldKodFirm from tblSprFirm")
                dr("fldKodAdd") = dr9("fldKodAdd")

                add_Row(ds, dr, "tblDevice", "fldKodDevice")

                update_table(ds, da, "tblDevice", "fldKodDevice", dr, True, 1)

            Next
        Next


    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim dr As DataRow
        Dim ds As New DataSet
        da = New OleDbDataAdapter("select * from tblSprType", odc)
        cb = New OleDbCommandBuilder(da)
        da.Fill(ds, "tblSprType")
        Dim si As Integer = 0
        For Each dr In ds.Tables("tblSprType").Rows
            si = si + 1
            ' si counts every row, not only matches, so the suffix is the row's position: if the
            ' third row is named "?", it becomes "?3"; Str(3) returns " 3" with a leading space,
            ' which Trim removes.
            If dr("fldNameType") = "?" Then
                dr("fldNameType") = "?" + Trim(Str(si))
                update_table(ds, da, "tblSprType", "fldKodType", dr, True, 1)
            End If
        Next
    End Sub
End Class
