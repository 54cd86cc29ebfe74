' Loads one arrival-outlay record, with its type, model, unit, supplier, payer and addition names,
' into the Ds_showArrivalOutlay1 dataset for display. The constructor builds the designer controls
' and then calls init_comp, which picks the captions and then the data path. TypeOfVersion chooses
' the path: "0" uses the designer adapter sdaArrivalOutlay over odc, and "1" builds a SqlClient
' adapter over S_Con1. Both paths run the same join, filtered by strKodArrivalOutlay.
Imports System.Data.SqlClient
Public Class frmShowArrivalOutlay1
    Inherits Computers_Keeper.parent
    '================================================
    Private odc1 As SqlConnection
    ''' <summary>
    ''' SqlClient adapter, created only on the TypeOfVersion "1" path.
    ''' </summary>
    Private sdaSQL As SqlDataAdapter
    ''' <summary>
    ''' Built over sdaSQL, it derives insert, update and delete commands from the adapter's SELECT.
    ''' </summary>
    Private cb1 As SqlCommandBuilder
    '===============================================
    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because init_comp sets label captions and uses the
        ' designer adapter, and both are only created there.
        init_comp()
    End Sub
    '===============================================
    Private Sub init_comp()
        ' Only Lang "2" swaps the captions for English text. Any other value keeps the designer
        ' captions.
        If Lang = "2" Then
            Me.Text = "Data about a party of the wares"
            Me.Label1.Text = "Date of receipt"
            Me.Label9.Text = "Number of bill"
            Me.Label10.Text = "Date bill"
            Me.Label11.Text = "Number of waybill"
            Me.Label12.Text = "Data waybill"
            Me.Label2.Text = "Type"
            Me.Label3.Text = "Kind"
            Me.Label13.Text = "Payment"
            Me.Label14.Text = "Date"
            Me.Label4.Text = "Sum"
            Me.Label5.Text = "Quantity"
            Me.Label6.Text = "Price"
            Me.Label7.Text = "Unit measurements"
            Me.Label15.Text = "Vendor"
            Me.Label16.Text = "Note"
            Me.Label26.Text = "Course"
            Me.Label29.Text = "Price on course"
            Me.Label34.Text = "Payer"
            Me.Label35.Text = "Addition"
        End If

        ' The connection string is set before any Fill so the designer adapter's connection knows
        ' where to read.
        odc.ConnectionString = S_Con
        ' Both paths fill this dataset, so clearing it first stops rows from an earlier load from
        ' staying. If TypeOfVersion is neither "0" nor "1", the dataset stays empty.
        Ds_showArrivalOutlay1.Clear()
        ' This path uses a positional "?" placeholder and parenthesised nested joins in the SQL.
        If TypeOfVersion = "0" Then
            sdaArrivalOutlay.SelectCommand.CommandText = _
"SELECT tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblSprFirm.fldName AS fldNameFirm, tblArrivalOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay, tblArrivalOutlay.fldKodSupplier, tblArrivalOutlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayDate, tblArrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom, tblArrivalOutlay.fldWayBillDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldKodEdizm, tblArrivalOutlay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodDepot, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArrivalOutlay.fldRest, tblSprSupplier.fldName, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblEdizm.fldName AS Expr1, tblEdizm.fldKodEdizm AS Expr2, tblModelOutlay.fldKodModelOutlay AS Expr3, tblSprSupplier.fldKodSupplier AS Expr4, tblTypeOutlay.fldKodTypeOutlay AS Expr5 " & _
"FROM (((((tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay) INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm) INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier) INNER JOIN tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm) INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd  " & _
"WHERE (tblArrivalOutlay.fldKodArrivalOutlay = ?)"
            ' The parameter is looked up by the name "fldKodArrivalOutlay", so that name must
            ' exist in the designer adapter's parameter collection, or this line throws.
            sdaArrivalOutlay.SelectCommand.Parameters("fldKodArrivalOutlay").Value = strKodArrivalOutlay
            ' Because every join is INNER, a record with any missing lookup row (for example, no
            ' matching payer firm) returns no row and leaves the dataset empty.
            sdaArrivalOutlay.Fill(Ds_showArrivalOutlay1)
        End If
        '=========================================
        If TypeOfVersion = "1" Then
            ' A new connection is made on every call, and Fill opens and closes it itself.
            odc1 = New SqlConnection(S_Con1)
            sdaSQL = New SqlDataAdapter("SELECT tblArrivalOutlay.fldCourseU, tblArrivalOutlay.fldKodAdd, tblArrivalOutlay.fldKodPayer, tblArrivalOutlay.fldPriceU, tblSprDop.fldNameDop, tblSprFirm.fldName AS fldNameFirm, tblArrivalOutlay.fldKodArrivalOutlay, tblArrivalOutlay.fldKodTypeOutlay, tblArrivalOutlay.fldKodModelOutlay, tblArrivalOutlay.fldKodSupplier, tblArrivalOutlay.fldBillNom, tblArrivalOutlay.fldBillDate, tblArrivalOutlay.fldPayDate, tblArrivalOutlay.fldPayNom, tblArrivalOutlay.fldWayBillNom, tblArrivalOutlay.fldWayBillDate, tblArrivalOutlay.fldPrice, tblArrivalOutlay.fldKodEdizm, tblArrivalOutlay.fldQuantity, tblArrivalOutlay.fldSum, tblArrivalOutlay.fldDate, tblArrivalOutlay.fldKodDepot, tblArrivalOutlay.fldOperator, tblArrivalOutlay.fldNote, tblArrivalOutlay.fldRest, tblSprSupplier.fldName, tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay, tblModelOutlay.fldNameModelOutlay, tblModelOutlay.fldIcoModelOutlay, tblEdizm.fldName AS Expr1, tblEdizm.fldKodEdizm AS Expr2, tblModelOutlay.fldKodModelOutlay AS Expr3, tblSprSupplier.fldKodSupplier AS Expr4, tblTypeOutlay.fldKodTypeOutlay AS Expr5 " & _
"FROM tblArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm INNER JOIN tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd  " & _
"WHERE tblArrivalOutlay.fldKodArrivalOutlay = @KodArrivalOutlay ", odc1)
            ' Concatenating with "" turns Nothing into an empty string, so the parameter always
            ' gets a string value rather than a null.
            sdaSQL.SelectCommand.Parameters.AddWithValue("@KodArrivalOutlay", "" & strKodArrivalOutlay)
            cb1 = New SqlCommandBuilder(sdaSQL)
            ' Naming the table "tblArrivalOutlay" puts the rows into that table of the dataset,
            ' not into a default-named one.
            sdaSQL.Fill(Ds_showArrivalOutlay1, "tblArrivalOutlay")
        End If
    End Sub
    '=========================================================================
    '=========================================================================
    '=========================================================================
End Class
