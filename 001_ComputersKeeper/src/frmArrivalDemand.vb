Option Strict Off
Option Explicit On 
''' <summary>
''' Requisition for the devices or goods in Arr_Motion, read as frmArrivalOrder reads them.
''' StrKodDemand "0" gives the M-11 form, "1" the 881-U form (sheets "M11" and "881" of
''' Demand.xlt).
''' </summary>
Partial Public Class frmArrivalDemand

    Dim ds As New ds_repoOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        If StrKodDemand = "1" Then Me.Text = "Требование 881-У"
        If Lang = "2" Then
            Me.Text = IIf(StrKodDemand = "1", "Request 881-U", "Request M-11")
            Label1.Text = "Document number"
            Label2.Text = "Date"
            Label3.Text = "Organization"
            Label4.Text = "Sender"
            Label5.Text = "Receiver"
            Button1.Text = "Export to Excel"
        End If
        Dim supp As String = "", hold As String = ""
        frmArrivalOrder.fill_lines(ds.tblOrder, lsv1, supp, hold)
        ' Lists of a workplace or an employee (Kod_S "2") name the receiver, the others the sender.
        If Kod_S = "2" Then
            txtTo.Text = hold
        Else
            txtFrom.Text = hold
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If StrKodDemand = "1" Then
            frmArrivalOrder.export_doc(ds, "Demand.xlt", "881", "2", txtNom.Text, txtDate.Value, txtFirm.Text, txtFrom.Text, txtTo.Text)
        Else
            frmArrivalOrder.export_doc(ds, "Demand.xlt", "M11", "1", txtNom.Text, txtDate.Value, txtFirm.Text, txtFrom.Text, txtTo.Text)
        End If
    End Sub

End Class
