' Adds shops, sites and people under the selected node of trv1, and manages the people linked to a
' place. The MenuItem handlers find ancestor nodes by testing which Kod property of the selected
' MTr is not "xxx". Each then builds a row with add_tmp, stores the matching picture box image as
' icon bytes, saves through the adapter chosen by TypeOfVersion, and adds a tree node that uses
' the image last appended to iml. The place buttons pass the current choice to frmShowPeople
' through the shared strKodPeople and enable_SelectPeople values, write the result to tblSprPlace
' or tblAddPeople, and rebuild the node from tblSprPeople.
Imports System.IO
Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Adds a shop row under the firm found from the selected node, stores pct2's image as its
    ''' icon, then selects the new node.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim dr As DataRow
        Dim mt As MTr
        ' bff is resized to the saved icon file's length, so the row gets exactly its bytes.
        Dim bff(1500) As Byte
        ' Stays Nothing when no code test matches, and then nothing is added.
        Dim mt1 As MTr = Nothing
        If Not (trv1.SelectedNode Is Nothing) Then
            mt = trv1.SelectedNode
            Try
                ' Any error from Clear is swallowed so the handler carries on with the new row.
                ds.Clear()
            Catch ex As Exception
            End Try
            dr = ds.Tables("tblSprShop").NewRow()
            add_tmp(dr, "fldKodShop")
            emptyDr(dr)
            dr("fldNFile1") = EmptyString
            dr("fldNFile2") = EmptyString
            dr("fldName") = EmptyString

            ' The tests run in order and each later match overrides mt1, so the deepest set code
            ' decides: for a site node (KodSite set) mt1 becomes mt.Parent.Parent, two levels up,
            ' and a people or place node climbs three levels.
            If mt.KodFirm <> "xxx" Then
                mt1 = mt
            End If
            If mt.KodShop <> "xxx" Then
                mt1 = mt.Parent
            End If
            If mt.KodSite <> "xxx" Then
                mt1 = mt.Parent.Parent
            End If
            If mt.KodPeople <> "xxx" Or mt.KodPlace <> "xxx" Then
                mt1 = mt.Parent.Parent.Parent
            End If

            If Not (mt1 Is Nothing) Then
                dr("fldKodFirm") = mt1.KodFirm
                ' If the firm code found is "xxx", no row is saved and no node is added.
                If mt1.KodFirm <> "xxx" Then
                    ' The image is written to a temporary file and read back, so the column gets
                    ' the file's bytes; the inner Finally closes the stream and the outer Finally
                    ' deletes the file even when Save or Read throws.
                    Dim s As String = Path.GetTempFileName()
                    Try
                        pct2.Image.Save(s)
                        Dim fs As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            With fs
                                ReDim bff(CInt(.Length) - 1)
                                .Read(bff, 0, .Length)
                                dr("fldIcoShop") = bff
                            End With
                        Finally
                            fs.Close()
                        End Try
                    Finally
                        File.Delete(s)
                    End Try
                    ' The image is appended before the node is built, so Count - 1 below is its
                    ' index.
                    iml.Images.Add(pct2.Image)
                    add_Row(ds, dr, "tblSprShop", "fldKodShop")
                    ' Only "0" and "1" save the row, each through its own adapter and update_table
                    ' overload; any other value leaves the row unsaved but still adds the node.
                    If TypeOfVersion = "0" Then
                        update_table(ds, da2, "tblSprShop", "fldKodShop", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL2, "tblSprShop", "fldKodShop", dr, 1)
                    End If
                    Dim mt2 As New MTr()
                    ' The key is read after add_Row and update_table, so the node carries whatever
                    ' value fldKodShop holds once they have run.
                    mt2.KodShop = dr("fldKodShop")
                    mt2.SetString(dr)
                    mt2.ImageIndex = iml.Images.Count - 1
                    mt2.SelectedImageIndex = iml.Images.Count - 1
                    mt1.Nodes.Add(mt2)
                    trv1.SelectedNode = mt2
                    trv1.Select()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a site under the shop found from the selected node, then selects the new site.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim dr As DataRow
        Dim mt As MTr
        Dim bff(1500) As Byte
        Dim mt1 As MTr = Nothing
        Dim mt2 As MTr = Nothing
        If Not (trv1.SelectedNode Is Nothing) Then
            mt = trv1.SelectedNode
            Try
                ds.Clear()
            Catch ex As Exception
            End Try
            dr = ds.Tables("tblSite").NewRow()
            add_tmp(dr, "fldKodSite")
            emptyDr(dr)
            dr("fldNameSite") = EmptyString

            ' mt2 is the shop that will own the site: for a firm node it is the firm's first child
            ' node.
            If mt.KodFirm <> "xxx" Then
                mt1 = mt
                If mt.GetNodeCount(False) > 0 Then
                    mt2 = mt.Nodes(0)
                Else
                    mt2 = Nothing
                End If
            End If
            If mt.KodShop <> "xxx" Then
                mt1 = mt.Parent
                mt2 = mt
            End If
            If mt.KodSite <> "xxx" Then
                mt1 = mt.Parent.Parent
                mt2 = mt.Parent
            End If
            If mt.KodPeople <> "xxx" Or mt.KodPlace <> "xxx" Then
                mt1 = mt.Parent.Parent.Parent
                mt2 = mt.Parent.Parent
            End If

            ' Both the firm and the shop must be found; a firm node with no children leaves mt2
            ' Nothing and nothing is added.
            If Not (mt1 Is Nothing) And Not (mt2 Is Nothing) Then
                dr("fldKodFirm") = mt1.KodFirm
                dr("fldKodShop") = mt2.KodShop
                dr("fldNFile1") = EmptyString
                dr("fldNFile2") = EmptyString

                ' Same temporary-file round trip as in MenuItem2_Click, here copying pct3 into
                ' fldIconSite.
                Dim s As String = Path.GetTempFileName()
                Try
                    pct3.Image.Save(s)
                    Dim fs As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
                    Try
                        With fs
                            ReDim bff(CInt(.Length) - 1)
                            .Read(bff, 0, .Length)
                            dr("fldIconSite") = bff
                        End With
                    Finally
                        fs.Close()
                    End Try
                Finally
                    File.Delete(s)
                End Try
                ' Appended before the node is built so Count - 1 below points at this image.
                iml.Images.Add(pct3.Image)
                add_Row(ds, dr, "tblSite", "fldKodSite")
                If TypeOfVersion = "0" Then
                    update_table(ds, da3, "tblSite", "fldKodSite", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(ds, daSQL3, "tblSite", "fldKodSite", dr, 1)
                End If
                Dim mt3 As New MTr()
                mt3.KodSite = dr("fldKodSite")
                mt3.SetString(dr)
                mt3.ImageIndex = iml.Images.Count - 1
                mt3.SelectedImageIndex = iml.Images.Count - 1
                mt2.Nodes.Add(mt3)
                trv1.SelectedNode = mt3
                trv1.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds a person under the site found from the selected node only while tblSprPeople holds
    ''' fewer than maxPeople rows; otherwise it shows a message that includes the limit.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim mt As MTr
        Dim bff(1500) As Byte
        Dim mt1 As MTr = Nothing
        Dim mt2 As MTr = Nothing
        Dim mt3 As MTr = Nothing

        If Not (trv1.SelectedNode Is Nothing) Then
            ' All people rows are loaded only to count them; with maxPeople 10 and 10 rows loaded,
            ' the Else branch runs, and otherwise ds.Clear() below drops them before the new row
            ' is made.
            If TypeOfVersion = "0" Then
                da4.SelectCommand.CommandText = "select * from tblSprPeople"
                da4.Fill(ds, "tblSprPeople")
            End If
            If TypeOfVersion = "1" Then
                daSQL4.SelectCommand.CommandText = "select * from tblSprPeople"
                daSQL4.Fill(ds, "tblSprPeople")
            End If
            If ds.Tables("tblSprPeople").Rows.Count < maxPeople Then
                mt = trv1.SelectedNode
                Try
                    ds.Clear()
                Catch ex As Exception
                End Try
                dr = ds.Tables("tblSprPeople").NewRow()
                add_tmp(dr, "fldKodPeople")
                setEmptyPeople(dr)


                ' For a firm node the site is the first child of the firm's first child; any
                ' missing level leaves mt2 or mt3 Nothing and the guard below skips the add.
                If mt.KodFirm <> "xxx" Then
                    mt1 = mt
                    If mt.GetNodeCount(False) > 0 Then
                        mt2 = mt.Nodes(0)
                        If mt2.GetNodeCount(False) > 0 Then
                            mt3 = mt2.Nodes(0)
                        Else
                            mt3 = Nothing
                        End If
                    Else
                        mt2 = Nothing
                        mt3 = Nothing
                    End If
                End If
                If mt.KodShop <> "xxx" Then
                    mt1 = mt.Parent
                    mt2 = mt
                    If mt2.GetNodeCount(False) > 0 Then
                        mt3 = mt2.Nodes(0)
                    Else
                        mt3 = Nothing
                    End If
                End If
                ' A site node is itself the owner, with its shop and firm one and two levels up.
                If mt.KodSite <> "xxx" Then
                    mt1 = mt.Parent.Parent
                    mt2 = mt.Parent
                    mt3 = mt
                End If
                If mt.KodPeople <> "xxx" Or mt.KodPlace <> "xxx" Then
                    mt1 = mt.Parent.Parent.Parent
                    mt2 = mt.Parent.Parent
                    mt3 = mt.Parent
                End If

                If Not (mt1 Is Nothing) And Not (mt2 Is Nothing) And Not (mt3 Is Nothing) Then
                    dr("fldKodFirm") = mt1.KodFirm
                    dr("fldKodShop") = mt2.KodShop
                    dr("fldKodSite") = mt3.KodSite
                    dr("fldNFile1") = EmptyString
                    dr("fldNFile2") = EmptyString
                    dr("fldNFile") = EmptyString
                    ' A new person starts with no place, using the same "xxx" marker the tree
                    ' tests compare against.
                    dr("fldKodPlace") = "xxx"
                    dr("fldNFileI") = EmptyString

                    ' Each lookup code falls back to "xxx" when tblCommand1 yields an empty
                    ' string, and is trimmed before it is stored.
                    Dim s_KodDomain As String = tblCommand1("select fldKodDomain from tbldomain ")
                    If s_KodDomain = "" Then s_KodDomain = "xxx"
                    dr("fldKodDomain") = s_KodDomain.Trim()

                    Dim s_KodNation As String = tblCommand1("select fldKodNation from tblSprNation ")
                    If s_KodNation = "" Then s_KodNation = "xxx"
                    dr("fldKodNation") = s_KodNation.Trim()

                    Dim s_KodEducation As String = tblCommand1("select fldKodEducation from tblSprEducation ")
                    If s_KodEducation = "" Then s_KodEducation = "xxx"
                    dr("fldKodEducation") = s_KodEducation.Trim()

                    Dim s_KodNationality As String = tblCommand1("select fldKodNationality from tblSprNationality ")
                    If s_KodNationality = "" Then s_KodNationality = "xxx"
                    dr("fldKodNationality") = s_KodNationality.Trim()

                    Dim s_KodFamilyStatus As String = tblCommand1("select fldKodFamilyStatus from tblSprFamilyStatus ")
                    If s_KodFamilyStatus = "" Then s_KodFamilyStatus = "xxx"
                    dr("fldKodFamilyStatus") = s_KodFamilyStatus.Trim()

                    ' Same round trip as the other add handlers, copying pct4 into fldIco, the
                    ' column the place buttons later decode.
                    Dim s As String = Path.GetTempFileName()
                    Try
                        pct4.Image.Save(s)
                        Dim fs As New FileStream(s, FileMode.OpenOrCreate, FileAccess.Read)
                        Try
                            With fs
                                ReDim bff(CInt(.Length) - 1)
                                .Read(bff, 0, .Length)
                                dr("fldIco") = bff
                            End With
                        Finally
                            fs.Close()
                        End Try
                    Finally
                        File.Delete(s)
                    End Try
                    iml.Images.Add(pct4.Image)
                    add_Row(ds, dr, "tblSprPeople", "fldKodPeople")
                    If TypeOfVersion = "0" Then
                        update_table(ds, da4, "tblSprPeople", "fldKodPeople", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL4, "tblSprPeople", "fldKodPeople", dr, 1)
                    End If
                    ' Unlike the shop and site handlers, the new person node is added under the
                    ' site but not selected.
                    Dim mt4 As New MTr()
                    mt4.KodPeople = dr("fldKodPeople")
                    mt4.SetString(dr)
                    mt4.ImageIndex = iml.Images.Count - 1
                    mt4.SelectedImageIndex = iml.Images.Count - 1
                    mt3.Nodes.Add(mt4)
                End If
            Else
                ' Str puts a leading space before a non-negative number, which Trim removes before
                ' the limit is appended to the message.
                MsgBox(s5 & Trim(Str(maxPeople)), MsgBoxStyle.Exclamation, s4)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Gives each listed person column a starting value: EmptyString for every non-flag column,
    ''' False for the flags, and True for fldSex.
    ''' </summary>
    Private Sub setEmptyPeople(ByRef dr As DataRow)
        dr("fldFio") = EmptyString
        dr("fldTn") = EmptyString
        dr("fldAdr") = EmptyString
        dr("fldNetName") = EmptyString
        dr("fldPhone") = EmptyString
        dr("fldDol") = EmptyString
        dr("fldNote") = EmptyString
        dr("fldDatePr") = EmptyString
        dr("fldDateUv") = EmptyString
        dr("fldSerP") = EmptyString
        dr("fldNp") = EmptyString
        dr("fldNv") = EmptyString
        dr("fldDateV") = EmptyString
        dr("fldInnS") = EmptyString
        dr("fldOm") = False
        dr("fldSm") = False
        dr("fldDm") = False
        dr("fldSot") = EmptyString
        dr("fldPad") = EmptyString
        dr("fldFaxS") = EmptyString
        dr("fldEmailS") = EmptyString
        dr("fldAddNetName") = EmptyString
        dr("fldE") = False
        dr("fldDateBirth") = EmptyString
        dr("fldSex") = True
        dr("fldInternet") = False
        dr("fldLocalEMail") = False
        dr("fldPublicEMail") = False
        dr("fldPlaceRegistr") = EmptyString
        dr("fldPlaceResiden") = EmptyString
        dr("fldDatePrik") = EmptyString
        dr("fldR") = EmptyString
        dr("fldNPrik") = EmptyString
        dr("fldLock") = EmptyString
    End Sub
    ''' <summary>
    ''' Same pattern for place rows: EmptyString for the text columns and False for all four flags.
    ''' </summary>
    Private Sub setEmptyPlace(ByRef dr As DataRow)
        dr("fldName") = EmptyString
        dr("fldHar") = EmptyString
        dr("fldAdr") = EmptyString
        dr("fldNetName") = EmptyString
        dr("fldPhoneP") = EmptyString
        dr("fldNote") = EmptyString
        dr("fldFaxP") = EmptyString
        dr("fldEmailP") = EmptyString
        dr("fldAddNetName") = EmptyString
        dr("fldE") = False
        dr("fldInternet") = False
        dr("fldLocalEMail") = False
        dr("fldPublicEMail") = False
    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        open_NfileCfk(Me.txtNFileP)
    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' n_Comp holds the trimmed name only while frmShowCfk is open and is reset to ""
        ' afterward; the checked path is Cfk_dir, a backslash, the name, then r.
        n_Comp = Me.txtNFileP.Text.Trim
        If File.Exists(Cfk_dir + "\" + n_Comp + r) Then
            Dim frmShowCfk1 As New frmShowCfk()
            frmShowCfk1.ShowDialog(Me)
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
        n_Comp = ""
    End Sub
    Private Sub Button27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button27.Click
        txtNFileP.Text = EmptyString
    End Sub
    ''' <summary>
    ''' Sets the main person of the selected place: the current TreeView2 choice goes to
    ''' frmShowPeople through strKodPeople, and the result comes back through strKodPeople and
    ''' enable_SelectPeople once the dialog closes.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Dim indexS As String = ""
        If Not (trv1.SelectedNode Is Nothing) Then
            Dim mt As MTr = trv1.SelectedNode
            If mt.KodPlace <> "xxx" Then
                ' Reset before the dialog so a True left by an earlier pick cannot apply a
                ' selection.
                enable_SelectPeople = False
                TreeView2.Select()
                ' If nodes exist but none is selected, strKodPeople keeps whatever value it held
                ' before and indexS stays empty.
                If TreeView2.GetNodeCount(True) > 0 Then
                    If Not TreeView2.SelectedNode Is Nothing Then
                        strKodPeople = TreeView2.SelectedNode.Tag
                        indexS = strKodPeople
                    End If
                Else
                    strKodPeople = "xxx"
                End If
                EnSeekPeople = False
                Dim F As New frmShowPeople()
                F.ShowDialog(Me)
                If enable_SelectPeople Then
                    ' A pick of "xxx" or of the person already shown changes nothing: with P1
                    ' shown and P1 returned, the update is skipped.
                    If strKodPeople <> "xxx" And strKodPeople <> indexS Then
                        If TreeView2.GetNodeCount(True) > 0 Then
                            ' TreeView2 is emptied first, so it ends up holding at most the one
                            ' node built below.
                            TreeView2.Nodes.Clear()
                        End If
                        Try
                            ds.Clear()
                        Catch ex As Exception
                        End Try
                        If TypeOfVersion = "0" Then
                            ' Single quotes in the code are doubled so the value stays inside the
                            ' SQL string literal.
                            da5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" + Replace(mt.KodPlace, "'", "''") + "' "
                            da5.Fill(ds, "tblSprPlace")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" + Replace(mt.KodPlace, "'", "''") + "' "
                            daSQL5.Fill(ds, "tblSprPlace")
                        End If
                        ' Only the first matching place row is updated; if none is found, the tree
                        ' stays empty.
                        If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                            dr = ds.Tables("tblSprPlace").Rows(0)
                            dr("fldKodPeople") = strKodPeople
                            If TypeOfVersion = "0" Then
                                update_table(ds, da5, "tblSprPlace", "fldKodPlace", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQL5, "tblSprPlace", "fldKodPlace", dr, 1)
                            End If
                            Dim mt2 As New MTr()
                            Try
                                ds.Clear()
                            Catch ex As Exception
                            End Try
                            If TypeOfVersion = "0" Then
                                da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" + Replace(strKodPeople, "'", "''") + "' "
                                da4.Fill(ds, "tblSprPeople")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" + Replace(strKodPeople, "'", "''") + "' "
                                daSQL4.Fill(ds, "tblSprPeople")
                            End If

                            If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                                dr = ds.Tables("tblSprPeople").Rows(0)
                                mt2.KodPeople = dr("fldKodPeople")
                                mt2.SetString(dr)
                                ' fldIco holds image file bytes, the column MenuItem4_Click fills,
                                ' and they are decoded back into an image for iml2P.
                                Dim ms As New MemoryStream(CType(dr("fldIco"), Byte()))
                                iml2P.Images.Add(Image.FromStream(ms))
                                ' Tag holds the person code, which this handler reads as the
                                ' current choice the next time it runs.
                                mt2.Tag = dr("fldKodPeople")
                                mt2.ImageIndex = iml2P.Images.Count - 1
                                mt2.SelectedImageIndex = iml2P.Images.Count - 1
                                TreeView2.Nodes.Add(mt2)
                            End If
                        End If
                    End If
                    ' Reset so the flag does not carry into the next dialog use.
                    enable_SelectPeople = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlinks the place's main person by writing "xxx" into fldKodPeople after confirmation; a
    ''' selected TreeView2 node is required although only the place code is used.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If Not (trv1.SelectedNode Is Nothing) Then
            Dim mt As MTr = trv1.SelectedNode
            If mt.KodPlace <> "xxx" Then
                TreeView2.Select()
                If Not (TreeView2.SelectedNode Is Nothing) Then
                    If MsgBox("Вы хотите удалить запись?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        tblCommand("update tblSprPlace set fldKodPeople='xxx' where fldKodPlace='" + Replace(mt.KodPlace, "'", "''") + "' ")
                        TreeView2.Nodes.Clear()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds an extra person to the place as a tblAddPeople link row shown in TreeView1, using the
    ''' same dialog handoff as Button26_Click.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Dim indexS As String = ""
        If Not (trv1.SelectedNode Is Nothing) Then
            Dim mt As MTr = trv1.SelectedNode
            If mt.KodPlace <> "xxx" Then
                enable_SelectPeople = False
                TreeView1.Select()
                If TreeView1.GetNodeCount(True) > 0 Then
                    If Not TreeView1.SelectedNode Is Nothing Then
                        Dim mt2 As MTr = TreeView1.SelectedNode
                        strKodPeople = mt2.KodPeople
                        indexS = strKodPeople
                    End If
                Else
                    strKodPeople = "xxx"
                End If
                EnSeekPeople = False
                Dim F As New frmShowPeople()
                F.ShowDialog(Me)
                If enable_SelectPeople Then
                    ' An empty result from the tblCommand1 lookup is taken to mean this place and
                    ' person are not linked yet, so the same pair is not added twice.
                    If strKodPeople <> "xxx" And strKodPeople <> indexS And _
                    tblCommand1("select * from tblAddPeople where fldKodPlace='" + Replace(mt.KodPlace, "'", "''") + "' and fldKodPeople='" + Replace(strKodPeople, "'", "''") + "' ") = "" Then
                        Try
                            ds.Clear()
                        Catch ex As Exception
                        End Try

                        ' Filling with fldKodAddPeople='xxx' makes sure tblAddPeople has its
                        ' columns before NewRow; the clear that follows drops any rows it matched.
                        If TypeOfVersion = "0" Then
                            da7.SelectCommand.CommandText = "select * from tblAddPeople where fldKodAddPeople='xxx' "
                            da7.Fill(ds, "tblAddPeople")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL7.SelectCommand.CommandText = "select * from tblAddPeople where fldKodAddPeople='xxx' "
                            daSQL7.Fill(ds, "tblAddPeople")
                        End If
                        Try
                            ds.Clear()
                        Catch ex As Exception
                        End Try

                        dr = ds.Tables("tblAddPeople").NewRow()
                        add_tmp(dr, "fldKodAddPeople")
                        dr("fldKodPeople") = strKodPeople
                        dr("fldKodPlace") = mt.KodPlace
                        add_Row(ds, dr, "tblAddPeople", "fldKodAddPeople")
                        If TypeOfVersion = "0" Then
                            update_table(ds, da7, "tblAddPeople", "fldKodAddPeople", dr, True, 1)
                        End If
                        If TypeOfVersion = "1" Then
                            update_table(ds, daSQL7, "tblAddPeople", "fldKodAddPeople", dr, 1)
                        End If
                        ' The link key is kept before the next clear, so it can go into the node's
                        ' Tag.
                        Dim st As String = dr("fldKodAddPeople")

                        Dim mt2 As MTr = New MTr()
                        Try
                            ds.Clear()
                        Catch ex As Exception
                        End Try

                        If TypeOfVersion = "0" Then
                            da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" + Replace(strKodPeople, "'", "''") + "' "
                            da4.Fill(ds, "tblSprPeople")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" + Replace(strKodPeople, "'", "''") + "' "
                            daSQL4.Fill(ds, "tblSprPeople")
                        End If
                        If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                            dr = ds.Tables("tblSprPeople").Rows(0)
                            mt2.KodPeople = dr("fldKodPeople")
                            mt2.SetString(dr)
                            Dim ms As New MemoryStream(CType(dr("fldIco"), Byte()))
                            iml3P.Images.Add(Image.FromStream(ms))
                            ' Tag is the link key, not the person code, because Button23_Click
                            ' deletes the tblAddPeople row by this Tag.
                            mt2.Tag = st
                            mt2.ImageIndex = iml3P.Images.Count - 1
                            mt2.SelectedImageIndex = iml3P.Images.Count - 1
                            TreeView1.Nodes.Add(mt2)
                        End If
                    End If
                    enable_SelectPeople = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the link row for the selected TreeView1 node after confirmation and removes the
    ''' node; the person row in tblSprPeople is left as it is.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If Not (trv1.SelectedNode Is Nothing) Then
            Dim mt As MTr = trv1.SelectedNode
            If mt.KodPlace <> "xxx" Then
                TreeView1.Select()
                If Not (TreeView1.SelectedNode Is Nothing) Then
                    If MsgBox("Вы хотите удалить запись?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                        ' CStr turns the Tag object into the key text before its quotes are
                        ' doubled.
                        tblCommand("delete from tblAddPeople where fldKodAddPeople='" + Replace(CStr(TreeView1.SelectedNode.Tag), "'", "''") + "' ")
                        TreeView1.SelectedNode.Remove()
                        TreeView1.Select()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the node under the pointer on any mouse button, so the remove handlers act on the
    ''' node that was clicked; a click on empty space leaves the selection as it was.
    ''' </summary>
    Private Sub TreeView2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView2.MouseDown
        mySelView2 = TreeView2.GetNodeAt(e.X, e.Y)
        If Not mySelView2 Is Nothing Then
            TreeView2.SelectedNode = mySelView2
            TreeView2.Select()
        End If
    End Sub
End Class
