' Saves the text typed into this form into the certificate record and then hands over to the
' certificate form. The button handler reloads tblCertificate through one of two data adapters
' chosen by TypeOfVersion. It then overwrites the fields of the first row from the matching text
' boxes and writes the table back through update_table, keyed on fldKod. Finally it opens a
' repo_CertificateInput window in an MDI container and closes this form, and sometimes its owner
' too.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class repo_SeleCertificateInput
    Inherits parent

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clearing first makes Fill start from an empty table, so row 0 is the freshly loaded
        ' record rather than a stale or appended copy.
        Ds_repo_SeleCertificateInput1.Clear()
        ' TypeOfVersion "0" uses sdaAkt and "1" uses sdaSQLAkt. Any other value fills nothing, so
        ' the table stays empty and the save block below is skipped.
        If TypeOfVersion = "0" Then sdaAkt.Fill(Ds_repo_SeleCertificateInput1)
        If TypeOfVersion = "1" Then sdaSQLAkt.Fill(Ds_repo_SeleCertificateInput1, "tblCertificate")
        ' Only the first row is edited. With no stored record nothing is saved, yet the next form
        ' still opens below.
        If Ds_repo_SeleCertificateInput1.tblCertificate.Count > 0 Then

            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldDolDir = dolDir.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldRash = rash.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldRash = rash.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldNameOrg = nameOrg.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldTime = time.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldIn = inv.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldOrder = order.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldName = nameD.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldSupp = supp.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldShop = shop.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldGw = gw.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldDw = dw.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldPass = pass.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldBasis = basisT.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldHar = har.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldCondition = condition.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldCompletion = completion.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldTest = test.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldConclusion = conclusion.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldDocumentation = documentation.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom1 = kom1.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom2 = kom2.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom3 = kom3.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom4 = kom4.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom5 = kom5.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldKom6 = kom6.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio1 = fio1.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio2 = fio2.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio3 = fio3.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio4 = fio4.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio5 = fio5.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio6 = fio6.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldFio7 = fio7.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldOf = _of.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldName1 = name1.Text
            Ds_repo_SeleCertificateInput1.tblCertificate(0).fldNom = nom.Text
            ' The adapter that filled the table is also the one passed for the write-back, with
            ' fldKod named as the key column.
            If TypeOfVersion = "0" Then update_table(Ds_repo_SeleCertificateInput1, sdaAkt, "tblCertificate", "fldKod")
            If TypeOfVersion = "1" Then update_table(Ds_repo_SeleCertificateInput1, sdaSQLAkt, "tblCertificate", "fldKod")
        End If
        Dim repoCertificateInput As New repo_CertificateInput
        ' When the owner has its own owner, the new form joins that outer MDI container and the
        ' owner is closed as well. Otherwise it joins the direct owner's container.
        If Not Owner.Owner Is Nothing Then
            repoCertificateInput.MdiParent = Me.Owner.Owner
            repoCertificateInput.Show()
            Owner.Close()
        Else
            repoCertificateInput.MdiParent = Me.Owner
            repoCertificateInput.Show()
        End If
        ' Closing comes last, so this form stays open until the replacement window has been shown.
        Me.Close()
    End Sub
End Class
