Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Receipt order for the devices or goods the caller lists in Arr_Motion(0 .. K_Motion - 1):
''' device codes when Kod_Form is "2", tblMotionOutlay codes otherwise. The lines go to a
''' ds_repoOrder table that Button1 exports to the template Order.xlt. frmArrivalDemand uses the
''' shared helpers below for the requisition.
''' </summary>
Partial Public Class frmArrivalOrder

    Dim ds As New ds_repoOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then
            Me.Text = "Receipt order"
            Label1.Text = "Document number"
            Label2.Text = "Date"
            Label3.Text = "Organization"
            Label4.Text = "Supplier"
            Label5.Text = "Warehouse"
            Button1.Text = "Export to Excel"
        End If
        Dim supp As String = "", hold As String = ""
        fill_lines(ds.tblOrder, lsv1, supp, hold)
        ' The first line gives the supplier and the warehouse the goods came to.
        txtFrom.Text = supp
        txtTo.Text = hold
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        export_doc(ds, "Order.xlt", "Order", "0", txtNom.Text, txtDate.Value, txtFirm.Text, txtFrom.Text, txtTo.Text)
    End Sub

    ''' <summary>
    ''' Reads one row per code into t and lsv: fldN line number, fldName type (model), fldR2
    ''' inventory number, fldEdizm unit, fldQ/fldQ1 quantity, fldR1 price, fldS sum. supp and hold
    ''' get the supplier and the holder (warehouse, workplace or employee) of the first line.
    ''' </summary>
    Friend Shared Sub fill_lines(ByVal t As DataTable, ByVal lsv As ListView, ByRef supp As String, ByRef hold As String)
        If Lang = "2" Then
            lsv.Columns.Add("N", 40, HorizontalAlignment.Left)
            lsv.Columns.Add("Name", 260, HorizontalAlignment.Left)
            lsv.Columns.Add("Inv. N", 90, HorizontalAlignment.Left)
            lsv.Columns.Add("Unit", 60, HorizontalAlignment.Left)
            lsv.Columns.Add("Quantity", 80, HorizontalAlignment.Right)
            lsv.Columns.Add("Price", 80, HorizontalAlignment.Right)
            lsv.Columns.Add("Sum", 90, HorizontalAlignment.Right)
        Else
            lsv.Columns.Add("№", 40, HorizontalAlignment.Left)
            lsv.Columns.Add("Наименование", 260, HorizontalAlignment.Left)
            lsv.Columns.Add("Инв. №", 90, HorizontalAlignment.Left)
            lsv.Columns.Add("Ед. изм.", 60, HorizontalAlignment.Left)
            lsv.Columns.Add("Количество", 80, HorizontalAlignment.Right)
            lsv.Columns.Add("Цена", 80, HorizontalAlignment.Right)
            lsv.Columns.Add("Сумма", 90, HorizontalAlignment.Right)
        End If
        Dim dt As DataTable
        Dim d, r As DataRow
        Dim q, p As Double
        For i As Integer = 0 To K_Motion - 1
            ' The goods lists pad their keys to 20 characters.
            Dim kod As String = Trim(Arr_Motion(i) & "")
            If Kod_Form = "2" Then
                dt = getTable("select tblSprType.fldNameType, tblSprModel.fldNameModel, tblDevice.fldInvNom, tblDevice.fldPrice, tblDevice.fldKodSupplier, tblDevice.fldKodDepot, tblDevice.fldKodPlace, tblDevice.fldKodPeople from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodDevice=? ", kod)
            Else
                dt = getTable("select tblTypeOutlay.fldNameTypeOutlay as fldNameType, tblModelOutlay.fldNameModelOutlay as fldNameModel, tblArrivalOutlay.fldKodEdizm, tblMotionOutlay.fldQMotion, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldKodSupplier, tblMotionOutlay.fldKodDepot, tblMotionOutlay.fldKodPlace, tblMotionOutlay.fldKodPeople from tblMotionOutlay, tblArrivalOutlay, tblModelOutlay, tblTypeOutlay where tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay and tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay and tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay and tblMotionOutlay.fldKodMotion=? ", kod)
            End If
            If dt.Rows.Count > 0 Then
                d = dt.Rows(0)
                r = t.NewRow
                r("fldN") = CStr(t.Rows.Count + 1)
                r("fldName") = Trim(d("fldNameType") & "") & " (" & Trim(d("fldNameModel") & "") & ")"
                If Kod_Form = "2" Then
                    r("fldR2") = Trim(d("fldInvNom") & "")
                    r("fldEdizm") = IIf(Lang = "2", "pcs", "шт.")
                    q = 1
                Else
                    r("fldR2") = ""
                    r("fldEdizm") = name_of("select fldName from tblEdizm where fldKodEdizm=? ", d("fldKodEdizm") & "")
                    q = IIf(IsDBNull(d("fldQMotion")), 0, d("fldQMotion"))
                End If
                p = IIf(IsDBNull(d("fldPrice")), 0, d("fldPrice"))
                r("fldQ") = CStr(q)
                r("fldQ1") = CStr(q)
                r("fldR1") = CStr(p)
                r("fldS") = Math.Round(q * p, 2)
                r("fldUser") = UsName
                t.Rows.Add(r)
                lsv.Items.Add(New ListViewItem(New String() {r("fldN"), r("fldName"), r("fldR2"), r("fldEdizm"), r("fldQ"), r("fldR1"), CStr(r("fldS"))}))
                If t.Rows.Count = 1 Then
                    supp = name_of("select fldName from tblSprSupplier where fldKodSupplier=? ", d("fldKodSupplier") & "")
                    If d("fldKodPlace") & "" <> "xxx" Then
                        hold = name_of("select fldName from tblSprPlace where fldKodPlace=? ", d("fldKodPlace") & "")
                    ElseIf d("fldKodPeople") & "" <> "xxx" Then
                        hold = name_of("select fldFio from tblSprPeople where fldKodPeople=? ", d("fldKodPeople") & "")
                    Else
                        hold = name_of("select fldName from tblSprDepot where fldKodDepot=? ", d("fldKodDepot") & "")
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the header into every line and exports the lines. The header markers of the template
    ''' are fldD1 (number), fldDate, fldFirm, fldSupp (supplier or sender) and fldDepot (warehouse
    ''' or receiver); fldKodForm is "0" for the order, "1" for M-11, "2" for 881-U.
    ''' </summary>
    Friend Shared Sub export_doc(ByVal ds As DataSet, ByVal xlt As String, ByVal sheet As String, ByVal kodForm As String, ByVal nom As String, ByVal dat As Date, ByVal firm As String, ByVal fromName As String, ByVal toName As String)
        Dim col(4, 2) As String
        col(0, 0) = "fldD1" : col(0, 2) = nom
        col(1, 0) = "fldDate" : col(1, 2) = dat.ToShortDateString
        col(2, 0) = "fldFirm" : col(2, 2) = firm
        col(3, 0) = "fldSupp" : col(3, 2) = fromName
        col(4, 0) = "fldDepot" : col(4, 2) = toName
        For Each r As DataRow In ds.Tables("tblOrder").Rows
            For k As Integer = 0 To 4
                r(col(k, 0)) = col(k, 2)
            Next
            r("fldKodForm") = kodForm
        Next
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Export_At_Excel(xlt, sheet, ds, "tblOrder", 40, 12, True, 40, 12, col, 4, False)
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rows of sql with the ? placeholders bound in order; SqlClient gets them as @p0, @p1, ...
    ''' </summary>
    Friend Shared Function getTable(ByVal sql As String, ByVal ParamArray par() As Object) As DataTable
        Dim dt As New DataTable
        Dim i As Integer
        If TypeOfVersion = "0" Then
            Dim da As New OleDbDataAdapter(sql, New OleDbConnection(S_Con))
            For i = 0 To par.Length - 1
                da.SelectCommand.Parameters.AddWithValue("p" & i, par(i))
            Next
            da.Fill(dt)
        End If
        If TypeOfVersion = "1" Then
            For i = 0 To par.Length - 1
                Dim k As Integer = sql.IndexOf("?")
                sql = sql.Substring(0, k) & "@p" & i & sql.Substring(k + 1)
            Next
            Dim daSQL As New SqlDataAdapter(sql, New SqlConnection(S_Con1))
            For i = 0 To par.Length - 1
                daSQL.SelectCommand.Parameters.AddWithValue("@p" & i, par(i))
            Next
            daSQL.Fill(dt)
        End If
        Return dt
    End Function

    Private Shared Function name_of(ByVal sql As String, ByVal kod As String) As String
        Dim dt As DataTable = getTable(sql, kod)
        If dt.Rows.Count > 0 Then Return Trim(dt.Rows(0)(0) & "")
        Return ""
    End Function

End Class
