Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' Viewer of the OS-1 act. repo_SeleCertificateInput saves the act in the single tblCertificate
''' row before it opens this form, so the report shows that row.
''' </summary>
Partial Public Class repo_CertificateInput
    Inherits parent_repo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        If Lang = "2" Then Me.Text = "Act of putting into operation OS-1"

        Me.Ds_repo_CertificateInput1.Clear()
        If TypeOfVersion = "0" Then
            Dim da As New OleDbDataAdapter("select * from tblCertificate", New OleDbConnection(S_Con))
            da.Fill(Me.Ds_repo_CertificateInput1, "tblCertificate")
        End If
        If TypeOfVersion = "1" Then
            Dim daSQL As New SqlDataAdapter("select * from tblCertificate", New SqlConnection(S_Con1))
            daSQL.Fill(Me.Ds_repo_CertificateInput1, "tblCertificate")
        End If

        Dim rope As New ReportDocument
        rope.Database.Tables(0).SetDataSource(Me.Ds_repo_CertificateInput1)
        rv1.ReportSource = rope
        rv1.ToolPanelView = ToolPanelViewType.None
    End Sub

End Class
