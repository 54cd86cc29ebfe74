''' <summary>
''' Builds cascading filter lists for a report form: firms and depots are loaded at start-up, and
''' each selection of firm, shop or site reloads the lists below it. Every reload clears a table of
''' the shared dataset Ds_repo_SeleServiceSecond1, rebuilds the adapter's SELECT text with a WHERE
''' from the current selections, fills the table and copies the trimmed names into the combo. A
''' first entry equal to s means no filter on that level. Setting SelectedIndex to 0 after each fill
''' raises SelectedValueChanged, so one start-up run walks firm, shop, site, then place and people.
''' An empty result disables and clears the dependent combos.
''' </summary>
Public Class repo_SeleService1
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Wildcard entry placed first in every list; the handlers compare the selected text with s and
    ''' drop that level's condition when they match, so the text added and the text compared must
    ''' stay the same string.
    ''' </summary>
    Dim s As String = "Все"
    ''' <summary>
    ''' Second entry of the depot, place and people lists only, so their data rows start at index 2;
    ''' no handler here compares against it.
    ''' </summary>
    Dim ss As String = "Не включать в запрос"
    ''' <summary>
    ''' Message texts, replaced together with s and ss by English wording in init_comp when Lang is
    ''' "2".
    ''' </summary>
    Private s2 As String = "Внимание ..."
    Private s3 As String = "По Вашему запросу ничего не найдено."
    ''' <summary>
    ''' InitializeComponent must run before init_comp, because init_comp uses the designer-created
    ''' adapters, dataset and combos.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        ' The strings are switched before any list is filled, since s is both added as item text
        ' and later compared with the selection.
        If Lang = "2" Then
            s = "All"
            ss = "To not include in inquiry"
            s2 = "Attention ..."
            s3 = "On your inquiry nothing is found."
        End If
        ' The connection string is assigned before the first Fill below.
        odc.ConnectionString = S_Con

        ' Clearing first keeps rows from an earlier fill out of the list, since Fill adds rows to
        ' the existing table.
        Ds_repo_SeleServiceSecond1.tblSprFirm.Clear()
        sdaFirm.Fill(Ds_repo_SeleServiceSecond1)
        cmb_firm.Items.Clear()
        Dim i As Integer
        If Ds_repo_SeleServiceSecond1.tblSprFirm.Count > 0 Then
            ' With s at index 0, firm row i sits at combo index i + 1.
            cmb_firm.Items.Add(s)
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSprFirm.Count - 1
                cmb_firm.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSprFirm(i).fldName))
            Next
            cmb_firm.Enabled = True
            ' This selection raises cmb_firm_SelectedValueChanged, which loads the shops and,
            ' through them, the rest of the chain.
            cmb_firm.SelectedIndex = 0
        Else
            ' Without firms no lower level can be chosen, so every dependent combo is disabled and
            ' emptied.
            Me.en(cmb_firm, False)
            Me.en(cmb_shop, False)
            Me.en(cmb_site, False)
            Me.en(cmb_people, False)
            Me.en(cmb_place, False)
        End If

        ' The depot list does not depend on the firm chain and is filled once here.
        Ds_repo_SeleServiceSecond1.tblSprDepot.Clear()
        sdaDepot.Fill(Ds_repo_SeleServiceSecond1)
        cmb_depot.Items.Clear()
        If Ds_repo_SeleServiceSecond1.tblSprDepot.Count > 0 Then
            cmb_depot.Items.Add(s)
            cmb_depot.Items.Add(ss)
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSprDepot.Count - 1
                cmb_depot.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSprDepot(i).fldName))
            Next
            cmb_depot.Enabled = True
            cmb_depot.SelectedIndex = 0
        Else
            Me.en(cmb_depot, False)
        End If
    End Sub

    ''' <summary>
    ''' Enabling only switches the control on; disabling also empties it, so a disabled combo never
    ''' shows stale names.
    ''' </summary>
    Private Sub en(ByRef cmb As ComboBox, ByVal l As Boolean)
        cmb.Enabled = l
        If l = False Then
            cmb.Items.Clear()
        End If

    End Sub

    Private Sub cmb_firm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_firm.SelectedValueChanged
        Ds_repo_SeleServiceSecond1.tblSprShop.Clear()

        ' The selected text itself, not a key, is used as the filter value, matched against
        ' tblSprFirm.fldName.
        Dim s_firm_name As String = cmb_firm.Items(cmb_firm.SelectedIndex)

        ' The full text is reassigned on every call, so a WHERE appended by an earlier call never
        ' stacks.
        sdaShop.SelectCommand.CommandText = "SELECT  tblSprShop.fldAdr, " _
                            & "tblSprShop.fldEmail, " _
                            & "tblSprShop.fldIcoShop, " _
                            & "tblSprShop.fldKodFirm, " _
                            & "tblSprShop.fldKodShop, " _
                            & "tblSprShop.fldName, " _
                            & "tblSprShop.fldNote, " _
                            & "tblSprShop.fldOperator, " _
                            & "tblSprShop.fldPhone " _
                            & "FROM     tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm "

        ' The "?" placeholders are bound by position, so the parameter list is emptied and rebuilt
        ' to match exactly the placeholders appended below.
        sdaShop.SelectCommand.Parameters.Clear()
        ' Example: with the "All" entry selected no WHERE is added and shops of every firm are
        ' listed.
        If s_firm_name <> s Then
            sdaShop.SelectCommand.CommandText = sdaShop.SelectCommand.CommandText & " WHERE tblSprFirm.fldName=?"
            sdaShop.SelectCommand.Parameters.AddWithValue("firm", s_firm_name)
        End If
        sdaShop.Fill(Ds_repo_SeleServiceSecond1)
        cmb_shop.Items.Clear()
        If Ds_repo_SeleServiceSecond1.tblSprShop.Count > 0 Then
            cmb_shop.Items.Add(s)
            Dim i As Integer
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSprShop.Count - 1
                cmb_shop.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSprShop(i).fldName))
            Next
            cmb_shop.Enabled = True
            cmb_shop.SelectedIndex = 0
        Else
            ' No shops for this firm: shop, site, people and place are disabled and emptied.
            Me.en(cmb_shop, False)
            Me.en(cmb_site, False)
            Me.en(cmb_people, False)
            Me.en(cmb_place, False)
        End If
    End Sub

    Private Sub cmb_shop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_shop.SelectedValueChanged
        Ds_repo_SeleServiceSecond1.tblSite.Clear()

        Dim s_firm_name As String = cmb_firm.Items(cmb_firm.SelectedIndex)
        Dim s_shop_name As String = cmb_shop.Items(cmb_shop.SelectedIndex)
        sdaSite.SelectCommand.CommandText = "SELECT tblSite.fldAdr, " _
           & "tblSite.fldEmail, " _
           & "tblSite.fldIconSite, " _
           & "tblSite.fldKodBoss, " _
           & "tblSite.fldKodFirm, " _
           & "tblSite.fldKodShop, " _
           & "tblSite.fldKodSite, " _
           & "tblSite.fldNameSite, " _
           & "tblSite.fldNote, " _
           & "tblSite.fldOperator, " _
           & "tblSite.fldPhone " _
           & "FROM (tblSite INNER JOIN tblSprFirm ON tblSite.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSite.fldKodShop = tblSprShop.fldKodShop "

        ' These locals hide the fields s2 and s3: here s1 and s2 hold single conditions and s3
        ' collects the WHERE clause.
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim s3 As String = ""
        sdaSite.SelectCommand.Parameters.Clear()
        ' Parameters are added in the same order as their conditions appear in s3: firm, then
        ' shop.
        If s_firm_name <> s Then
            s1 = " tblSprFirm.fldName=? "
            sdaSite.SelectCommand.Parameters.AddWithValue("firm", s_firm_name)
        End If
        If s_shop_name <> s Then
            s2 = " tblSprShop.fldName=? "
            sdaSite.SelectCommand.Parameters.AddWithValue("shop", s_shop_name)
        End If
        ' Example: firm "All" and shop X gives s3 = " WHERE  tblSprShop.fldName=? " with the
        ' single parameter shop; both set gives firm AND shop with two parameters.
        If s1.Length > 0 Or s2.Length > 0 Then
            s3 = " WHERE "
            If s1.Length > 0 Then
                s3 = s3 & s1
            End If
            If s2.Length > 0 Then
                If s1.Length > 0 Then
                    s3 = s3 & " AND "
                End If
                s3 = s3 & s2
            End If
        End If
        sdaSite.SelectCommand.CommandText = sdaSite.SelectCommand.CommandText & s3
        sdaSite.Fill(Ds_repo_SeleServiceSecond1)
        cmb_site.Items.Clear()
        If Ds_repo_SeleServiceSecond1.tblSite.Count > 0 Then
            cmb_site.Items.Add(s)
            Dim i As Integer
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSite.Count - 1
                cmb_site.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSite(i).fldNameSite))
            Next
            cmb_site.Enabled = True
            cmb_site.SelectedIndex = 0
        Else
            Me.en(cmb_site, False)
            Me.en(cmb_people, False)
            Me.en(cmb_place, False)
        End If

    End Sub

    ''' <summary>
    ''' One WHERE clause, s3, is built once and appended to both the place and the people query,
    ''' which join the same firm, shop and site tables.
    ''' </summary>
    Private Sub cmb_site_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_site.SelectedValueChanged
        Ds_repo_SeleServiceSecond1.tblSprPlace.Clear()

        Dim s_firm_name As String = cmb_firm.Items(cmb_firm.SelectedIndex)
        Dim s_shop_name As String = cmb_shop.Items(cmb_shop.SelectedIndex)
        Dim s_site_name As String = cmb_site.Items(cmb_site.SelectedIndex)
        sdaPlace.SelectCommand.CommandText = "SELECT tblSprPlace.fldAdr, " _
                    & "tblSprPlace.fldHar, " _
                    & "tblSprPlace.fldIconPlace, " _
                    & "tblSprPlace.fldKodDomain, " _
                    & "tblSprPlace.fldKodFirm, " _
                    & "tblSprPlace.fldKodPeople, " _
                    & "tblSprPlace.fldKodPlace, " _
                    & "tblSprPlace.fldKodShop, " _
                    & "tblSprPlace.fldKodSite, " _
                    & "tblSprPlace.fldName, " _
                    & "tblSprPlace.fldNetName, " _
                    & "tblSprPlace.fldNote, " _
                    & "tblSprPlace.fldOperator " _
                    & "FROM ((tblSprPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite "

        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim s3 As String = ""
        Dim s4 As String = ""
        sdaPlace.SelectCommand.Parameters.Clear()
        ' Both adapters receive identical parameters in identical order, since both get the same
        ' s3 with the same placeholders.
        sdaPeople.SelectCommand.Parameters.Clear()
        If s_firm_name <> s Then
            s1 = " tblSprFirm.fldName=? "
            sdaPlace.SelectCommand.Parameters.AddWithValue("firm", s_firm_name)
            sdaPeople.SelectCommand.Parameters.AddWithValue("firm", s_firm_name)
        End If
        If s_shop_name <> s Then
            s2 = " tblSprShop.fldName=? "
            sdaPlace.SelectCommand.Parameters.AddWithValue("shop", s_shop_name)
            sdaPeople.SelectCommand.Parameters.AddWithValue("shop", s_shop_name)
        End If
        If s_site_name <> s Then
            s4 = " tblSite.fldNameSite=? "
            sdaPlace.SelectCommand.Parameters.AddWithValue("site", s_site_name)
            sdaPeople.SelectCommand.Parameters.AddWithValue("site", s_site_name)
        End If
        ' Example: firm A, shop "All", site B gives " WHERE  tblSprFirm.fldName=?  AND
        ' tblSite.fldNameSite=? " with parameters firm then site.
        If s1.Length > 0 Or s2.Length > 0 Or s4.Length > 0 Then
            s3 = " WHERE "
            If s1.Length > 0 Then
                s3 = s3 & s1
            End If
            If s2.Length > 0 Then
                If s1.Length > 0 Then
                    s3 = s3 & " AND "
                End If
                s3 = s3 & s2
            End If
            If s4.Length > 0 Then
                ' The site condition needs a leading AND if either the firm or the shop condition
                ' is already present.
                If s1.Length > 0 Or s2.Length > 0 Then
                    s3 = s3 & " AND "
                End If
                s3 = s3 & s4
            End If
        End If
        sdaPlace.SelectCommand.CommandText = sdaPlace.SelectCommand.CommandText & s3
        sdaPlace.Fill(Ds_repo_SeleServiceSecond1)
        cmb_place.Items.Clear()
        If Ds_repo_SeleServiceSecond1.tblSprPlace.Count > 0 Then
            cmb_place.Items.Add(s)
            ' Place rows start at index 2, after s and ss.
            cmb_place.Items.Add(ss)
            Dim i As Integer
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSprPlace.Count - 1
                cmb_place.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSprPlace(i).fldName))
            Next
            cmb_place.Enabled = True
            cmb_place.SelectedIndex = 0
        Else
            ' Only the place combo is disabled here; the people list below is still loaded with
            ' the same filter.
            Me.en(cmb_place, False)
        End If

        Ds_repo_SeleServiceSecond1.tblSprPeople.Clear()
        ' Reassigning the command text leaves the parameters added above in place, so they must
        ' stay in step with the placeholders in s3.
        sdaPeople.SelectCommand.CommandText = "SELECT tblSprPeople.fldAdr, " _
                        & "tblSprPeople.fldDol, " _
                        & "tblSprPeople.fldFio, " _
                        & "tblSprPeople.fldIco, " _
                        & "tblSprPeople.fldKodDomain, " _
                        & "tblSprPeople.fldKodFirm, " _
                        & "tblSprPeople.fldKodPeople, " _
                        & "tblSprPeople.fldKodPlace, " _
                        & "tblSprPeople.fldKodShop, " _
                        & "tblSprPeople.fldKodSite, " _
                        & "tblSprPeople.fldNetName, " _
                        & "tblSprPeople.fldNote, " _
                        & "tblSprPeople.fldOperator, " _
                        & "tblSprPeople.fldPhone, " _
                        & "tblSprPeople.fldTn " _
                        & "FROM ((tblSprPeople INNER JOIN tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite "
        sdaPeople.SelectCommand.CommandText = sdaPeople.SelectCommand.CommandText & s3
        sdaPeople.Fill(Ds_repo_SeleServiceSecond1)
        cmb_people.Items.Clear()
        If Ds_repo_SeleServiceSecond1.tblSprPeople.Count > 0 Then
            cmb_people.Items.Add(s)
            cmb_people.Items.Add(ss)
            Dim i As Integer
            For i = 0 To Ds_repo_SeleServiceSecond1.tblSprPeople.Count - 1
                cmb_people.Items.Add(Trim(Ds_repo_SeleServiceSecond1.tblSprPeople(i).fldFio))
            Next
            cmb_people.Enabled = True
            cmb_people.SelectedIndex = 0
        Else
            ' No matching people: only the people combo is disabled and emptied.
            Me.en(cmb_people, False)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub
End Class
