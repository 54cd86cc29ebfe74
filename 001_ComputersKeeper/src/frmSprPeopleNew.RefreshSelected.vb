' Loads the record behind the node selected in trv1 into the form. Each Kod field of the MTr node
' that is not "xxx" runs its own block: firm, shop, site, person, workplace or depot. Every block
' sets button visibility from one of the ArrGl flag arrays and fills the shared DataSet ds with a
' SELECT on the node's code. It uses a da adapter or a daSQL adapter depending on TypeOfVersion,
' then copies the first returned row into the controls. The person and workplace blocks then clear
' ds and reuse it, and the shared row field dr, for a series of related lists, so the order of
' reads and clears matters. When the main record is missing, the node is removed from the tree and
' the method returns at once.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Data.SqlClient
Imports System.DirectoryServices
Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Does the whole refresh in one pass. With no node selected it only hands focus back to trv1
    ''' at the end.
    ''' </summary>
    Private Sub refr()
        ' sEmpty is the one variable handed to every setText call that writes a count into
        ' TextBox1.
        Dim sEmpty As String = ""
        ' Everything below needs a selected node. Without one, control falls straight through to
        ' trv1.Select().
        If Not trv1.SelectedNode Is Nothing Then
            ' TextBox1 is emptied on every refresh before any count query below targets it, so
            ' nothing from the previously selected node remains in it.
            TextBox1.Text = ""
            ' Option Strict Off allows this implicit narrowing from TreeNode to MTr. A selected
            ' node that is not an MTr makes the assignment throw InvalidCastException at run time.
            Dim tr As MTr = trv1.SelectedNode
            ' MenuItem24 starts disabled on every refresh and can only be turned on by the four
            ' checks below. None of them turns it off again.
            MenuItem24.Enabled = False
            ' The menu item can be enabled only when both KodFirm and KodDepot are "xxx". Example:
            ' KodFirm "xxx", KodDepot "xxx", a shop code set and ArrGlF2(3) True enables it. The
            ' same node with a firm code set leaves it disabled whatever the flags hold.
            If tr.KodFirm = "xxx" And tr.KodDepot = "xxx" Then
                ' VB's And does not short-circuit, so element 3 of the flag array is read even
                ' when the code is "xxx". Any one of these four checks passing is enough.
                If Not tr.KodShop = "xxx" And ArrGlF2(3) = True Then
                    MenuItem24.Enabled = True
                End If
                If Not tr.KodSite = "xxx" And ArrGlF3(3) = True Then
                    MenuItem24.Enabled = True
                End If
                If Not tr.KodPeople = "xxx" And ArrGlF4(3) = True Then
                    MenuItem24.Enabled = True
                End If
                If Not tr.KodPlace = "xxx" And ArrGlF5(3) = True Then
                    MenuItem24.Enabled = True
                End If
            End If
            ' Clearing ds empties the rows of every table in it, so the Fill calls below start
            ' from empty tables. Any error from the clear is swallowed and the refresh goes on.
            Try
                ds.Clear()
            Catch ex As Exception
            End Try
            ' setPage is given the node once per refresh, before any data is loaded.
            setPage(tr)
            ' Single quotes are doubled so each code can sit inside the single-quoted literals of
            ' the SQL built below; a code O'K becomes O''K. All six codes are prepared, though
            ' each block uses only its own.
            Dim sqlFirm As String = Replace(tr.KodFirm, "'", "''")
            Dim sqlShop As String = Replace(tr.KodShop, "'", "''")
            Dim sqlSite As String = Replace(tr.KodSite, "'", "''")
            Dim sqlPeople As String = Replace(tr.KodPeople, "'", "''")
            Dim sqlPlace As String = Replace(tr.KodPlace, "'", "''")
            Dim sqlDepot As String = Replace(tr.KodDepot, "'", "''")
            ' Firm block. Elements 1, 2 and 3 of ArrGlF1 drive Button2, Button3, and both Button1
            ' and Button5. If several Kod fields are set, each later block assigns these same
            ' buttons again, so the last block that runs decides their state.
            If Not tr.KodFirm = "xxx" Then
                Button2.Visible = ArrGlF1(1)
                Button3.Visible = ArrGlF1(2)
                Button1.Visible = ArrGlF1(3)
                Button5.Visible = ArrGlF1(3)
                ' refrLock is called in every block after the buttons are set and before the query
                ' runs.
                refrLock()
                ' TypeOfVersion "0" and "1" choose between two adapter families that run the same
                ' SQL text. Any other value runs neither Fill.
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm='" & sqlFirm & "' "
                    ' This Fill names no table, so the check below reads ds.Tables(0), the first
                    ' table in ds. Every other block reads its table by the name it passed to
                    ' Fill.
                    da1.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprFirm where fldKodFirm='" & sqlFirm & "' "
                    daSQL1.Fill(ds, "tblSprFirm")
                End If
                ' A row count of 0 means the code no longer matches a record, which leads to the
                ' not-found branch.
                If ds.Tables(0).Rows.Count > 0 Then
                    ' dr is not local to refr. It keeps this row after the block, and the person
                    ' and place blocks reuse it as their loop variable further down.
                    dr = ds.Tables(0).Rows(0)
                    setInfo(dr)
                    ' loadText is given the row and a column name, and its result goes straight
                    ' into the matching text box.
                    txtName.Text = loadText(dr, "fldName")
                    txtInn.Text = loadText(dr, "fldinn")
                    txtOKpo.Text = loadText(dr, "fldOkpo")
                    txtOKNX.Text = loadText(dr, "fldOKOHX")
                    txtKPP.Text = loadText(dr, "fldKpp")
                    txtBank.Text = loadText(dr, "fldBank")
                    txtRs.Text = loadText(dr, "fldRs")
                    txtBik.Text = loadText(dr, "fldBik")
                    txtKs.Text = loadText(dr, "fldKs")
                    txtBux.Text = loadText(dr, "fldBux")
                    ' Option Strict Off lets the text returned by loadText convert implicitly to
                    ' the picker's Value.
                    txtRegDate.Value = loadText(dr, "fldRegDate")
                    txtCount.Text = dr("fldCount")
                    ' Each count query groups by the key it filters on. It returns one row when
                    ' matches exist and no row at all when none do: a firm with 3 shops yields k =
                    ' 3, while a firm with no shops yields an empty result rather than 0. The
                    ' label text travels with the query to setText.
                    setText(sc, "select count(fldName) as k from tblSprShop where fldKodFirm='" & sqlFirm & "' group by fldKodFirm ", TextBox1, sEmpty, "Число подразделений: ", True)
                    setText(sc, "select count(fldNameSite) as k from tblSite where fldKodFirm='" & sqlFirm & "' group by fldKodFirm ", TextBox1, sEmpty, "Количество отделов: ", True)
                    setText(sc, "select count(fldFio) as k from tblSprPeople where fldKodFirm='" & sqlFirm & "' group by fldKodFirm ", TextBox1, sEmpty, "Число сотрудников: ", True)
                    setText(sc, "select count(fldName) as k from tblSprPlace where fldKodFirm='" & sqlFirm & "' group by fldKodFirm ", TextBox1, sEmpty, "Количество рабочих мест: ", True)
                Else
                    ' The message says the organization was not found and may have been deleted by
                    ' another user over the network.
                    MsgBox("Организация не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    ' Removing the node drops the stale entry from trv1. Exit Sub skips the
                    ' remaining blocks and the final trv1.Select().
                    tr.Remove()
                    Exit Sub
                End If
            End If
            ' Shop block, following the firm pattern with flags from ArrGlF2 and data in the named
            ' table tblSprShop.
            If Not tr.KodShop = "xxx" Then
                Button2.Visible = ArrGlF2(1)
                Button3.Visible = ArrGlF2(2)
                Button1.Visible = ArrGlF2(3)
                Button5.Visible = ArrGlF2(3)
                refrLock()
                If TypeOfVersion = "0" Then
                    da2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop='" & sqlShop & "' "
                    da2.Fill(ds, "tblSprShop")
                End If
                If TypeOfVersion = "1" Then
                    daSQL2.SelectCommand.CommandText = "select * from tblSprShop where fldKodShop='" & sqlShop & "' "
                    daSQL2.Fill(ds, "tblSprShop")
                End If
                If ds.Tables("tblSprShop").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprShop").Rows(0)
                    setInfo(dr)
                    txtName.Text = loadText(dr, "fldName")
                    ' Shop counts cover sites, people and places under the shop, with the same
                    ' group-by behaviour: no matches give no row.
                    setText(sc, "select count(fldNameSite) as k from tblSite where fldKodShop='" & sqlShop & "' group by fldKodShop ", TextBox1, sEmpty, "Количество отделов: ", True)
                    setText(sc, "select count(fldFio) as k from tblSprPeople where fldKodShop='" & sqlShop & "' group by fldKodShop ", TextBox1, sEmpty, "Число сотрудников: ", True)
                    setText(sc, "select count(fldName) as k from tblSprPlace where fldKodShop='" & sqlShop & "' group by fldKodShop ", TextBox1, sEmpty, "Количество рабочих мест: ", True)
                Else
                    MsgBox("Подразделение не найдено, возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
            ' Site block. Besides its two counts it passes the site code and TextBox1 to setNom1.
            If Not tr.KodSite = "xxx" Then
                Button2.Visible = ArrGlF3(1)
                Button3.Visible = ArrGlF3(2)
                Button1.Visible = ArrGlF3(3)
                Button5.Visible = ArrGlF3(3)
                refrLock()
                If TypeOfVersion = "0" Then
                    da3.SelectCommand.CommandText = "select * from tblSite where fldKodSite='" & sqlSite & "' "
                    da3.Fill(ds, "tblSite")
                End If
                If TypeOfVersion = "1" Then
                    daSQL3.SelectCommand.CommandText = "select * from tblSite where fldKodSite='" & sqlSite & "' "
                    daSQL3.Fill(ds, "tblSite")
                End If
                If ds.Tables("tblSite").Rows.Count > 0 Then
                    dr = ds.Tables("tblSite").Rows(0)
                    setInfo(dr)
                    txtName.Text = loadText(dr, "fldNameSite")
                    setText(sc, "select count(fldFio) as k from tblSprPeople where fldKodSite='" & sqlSite & "' group by fldKodSite ", TextBox1, sEmpty, "Число сотрудников: ", True)
                    setText(sc, "select count(fldName) as k from tblSprPlace where fldKodSite='" & sqlSite & "' group by fldKodSite ", TextBox1, sEmpty, "Количество рабочих мест: ", True)
                    setNom1(tr.KodSite, TextBox1)
                Else
                    MsgBox("Отдел не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
            ' Person block, the largest. After the main row it loads extra places, network
            ' settings, devices, the service person, family, holidays, training, work history and
            ' documents, each into its own control.
            If Not tr.KodPeople = "xxx" Then
                ' initPeople runs only while cmbNation has no items, so it runs on the first
                ' person selected and is skipped on later refreshes.
                If cmbNation.Items.Count <= 0 Then initPeople()
                ' Beyond the main buttons, each related list has its own flag array. Elements 1, 2
                ' and 3 drive that list's buttons, and element 0, tested further down, decides
                ' whether the list is filled at all.
                Button2.Visible = ArrGlF4(1)
                Button3.Visible = ArrGlF4(2)
                Button1.Visible = ArrGlF4(3)
                Button5.Visible = ArrGlF4(3)
                btnAdd.Visible = ArrGlF4(3)
                btnDel.Visible = ArrGlF4(3)
                Button7.Visible = ArrGlAddPlace(2)
                Button6.Visible = ArrGlAddPlace(1)
                Button13.Visible = ArrGlAddNet(3)
                Button14.Visible = ArrGlAddNet(2)
                Button15.Visible = ArrGlAddNet(1)
                Button47.Visible = ArrGlPeopleServicePeople(2)
                Button46.Visible = ArrGlPeopleServicePeople(1)
                Button75.Visible = ArrGlDocuments(3)
                Button74.Visible = ArrGlDocuments(2)
                Button73.Visible = ArrGlDocuments(1)
                Button59.Visible = ArrGlFamily(3)
                Button58.Visible = ArrGlFamily(2)
                Button49.Visible = ArrGlFamily(1)
                Button53.Visible = ArrGlHoliday(3)
                Button52.Visible = ArrGlHoliday(2)
                Button51.Visible = ArrGlHoliday(1)
                Button65.Visible = ArrGlTraining(3)
                Button64.Visible = ArrGlTraining(2)
                Button63.Visible = ArrGlTraining(1)
                Button57.Visible = ArrGlWorkBook(3)
                Button56.Visible = ArrGlWorkBook(2)
                Button55.Visible = ArrGlWorkBook(1)

                ' refrLock is called here after all the person buttons are set, just before the
                ' main query.
                refrLock()
                If TypeOfVersion = "0" Then
                    da4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & sqlPeople & "' "
                    da4.Fill(ds, "tblSprPeople")
                End If
                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople='" & sqlPeople & "' "
                    daSQL4.Fill(ds, "tblSprPeople")
                End If

                ' Every value needed from the person's row is read inside this branch before the
                ' ds.Clear below, which takes the row out of its table.
                If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPeople").Rows(0)
                    setInfoPeople(dr)
                    ' set_index takes a lookup array, a code from the row and a combo. The same
                    ' call shape serves domain, nation, education, nationality and family status.
                    set_index(arrDomain, dr("fldKodDomain"), cmbDomain)
                    ' fldSex True selects index 0 and any other value selects index 1, so cmbSex
                    ' needs at least two items.
                    If dr("fldSex") = True Then cmbSex.SelectedIndex = 0 Else cmbSex.SelectedIndex = 1
                    set_index(arrNation, dr("fldKodNation"), cmbNation)
                    set_index(arrEducation, dr("fldKodEducation"), cmbEducation)
                    set_index(arrNationality, dr("fldKodNationality"), cmbNationality)
                    set_index(arrFamilyStatus, dr("fldKodFamilyStatus"), cmbFamilyStatus)

                    ' TextBox4 is emptied before the device count is written to it. The last
                    ' argument here is False, where the TextBox1 calls above pass True.
                    TextBox4.Text = ""
                    setText(sc, "select count(fldKodDevice) as k from tblDevice where fldKodPeople='" & sqlPeople & "' group by fldKodPeople ", TextBox4, sdevp, "", False)
                    ' setNom runs twice with the same filter on tblDevice: fldInvNom goes to
                    ' TextBox2 and fldSerNom to TextBox3.
                    setNom("tblDevice", "fldInvNom", "fldKodPeople", tr.KodPeople, TextBox2, True)
                    setNom("tblDevice", "fldSerNom", "fldKodPeople", tr.KodPeople, TextBox3, True)
                    ' trv2 is cleared so setPlace, given the person's fldKodPlace, builds into an
                    ' empty tree.
                    trv2.Nodes.Clear()
                    setPlace(trv2, dr("fldKodPlace"), iml2)
                    ' From here ds is reused for the related lists, so the person row is no longer
                    ' reachable through it.
                    Try
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' The join keeps only tblAddPlace rows whose fldKodPlace exists in
                        ' tblSprPlace. Each extra place therefore comes with its place record and
                        ' icon.
                        da6.SelectCommand.CommandText = "select * from tblAddPlace, tblSprPlace where tblAddPlace.fldKodPeople='" & sqlPeople & "' " & _
                                                            " and tblAddPlace.fldKodPlace=tblSprPlace.fldKodPlace "
                        da6.Fill(ds, "tblAddPlace")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQL6.SelectCommand.CommandText = "select * from tblAddPlace, tblSprPlace where tblAddPlace.fldKodPeople='" & sqlPeople & "' " & _
                                                            " and tblAddPlace.fldKodPlace=tblSprPlace.fldKodPlace "
                        daSQL6.Fill(ds, "tblAddPlace")
                    End If
                    ' The tree and its image list are cleared together, so image indexes assigned
                    ' in the loop start at 0.
                    trv3.Nodes.Clear()
                    iml3.Images.Clear()
                    ' When element 0 of ArrGlAddPlace is False, the query still runs but the tree
                    ' stays empty.
                    If ArrGlAddPlace(0) = True Then
                        ' The loop reuses dr. After it, dr holds the last row of this table, or
                        ' keeps its earlier value when there are no rows.
                        For Each dr In ds.Tables("tblAddPlace").Rows
                            Dim ntr As New MTr
                            ' The joined result holds fldKodPlace from both tables. Mode "0" reads
                            ' it by the table-qualified name, mode "1" by the plain name. The join
                            ' condition makes both copies equal, so either gives the same code.
                            If TypeOfVersion = "0" Then
                                ntr.KodPlace = dr("tblAddPlace.fldKodPlace")
                            End If
                            If TypeOfVersion = "1" Then
                                ntr.KodPlace = dr("fldKodPlace")
                            End If
                            ' SetString is handed the whole joined row.
                            ntr.SetString(dr)
                            ' The bytes in fldIconPlace are wrapped in a MemoryStream and decoded
                            ' by Image.FromStream. The CType requires the column to hold a byte
                            ' array.
                            Dim strm As MemoryStream = New MemoryStream(CType(dr("fldIconPlace"), Byte()))
                            iml3.Images.Add(Image.FromStream(strm))
                            ' Tag keeps the fldKodAddPlace key of the link row, while KodPlace
                            ' keeps the place code itself.
                            ntr.Tag = dr("fldKodAddPlace")
                            ' iml3 is cleared before the loop, so it holds only these icons. The
                            ' node points at the image just added, at index Count - 1. For
                            ' example, with 5 images already present the new node uses index 5.
                            ntr.ImageIndex = iml3.Images.Count - 1
                            ntr.SelectedImageIndex = iml3.Images.Count - 1
                            trv3.Nodes.Add(ntr)
                        Next
                    End If
                    ' ds is cleared again before the network query; the extra-place rows are not
                    ' needed once the tree nodes exist.
                    Try
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        daN.SelectCommand.CommandText = "select * from tblAddNet where fldKodPeople='" & sqlPeople & "' "
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet where fldKodPeople='" & sqlPeople & "' "
                        daSQLN.Fill(ds, "tblAddNet")
                    End If
                    ' The eight network entry boxes are emptied before the list is rebuilt, so no
                    ' values from the previous node remain in them.
                    txtIp.Text = EmptyString
                    txtM.Text = EmptyString
                    txtSh.Text = EmptyString
                    txtDns1.Text = EmptyString
                    txtDns2.Text = EmptyString
                    txtMac.Text = EmptyString
                    txtPar.Text = EmptyString
                    txtDopI.Text = EmptyString
                    lsv1.Items.Clear()
                    ' Dim sa(7) gives eight slots, indexes 0 to 7, one per tblAddNet column shown.
                    ' The same array is refilled on each pass.
                    Dim sa(7) As String
                    Dim lvi As ListViewItem
                    If ArrGlAddNet(0) = True Then
                        For Each dr In ds.Tables("tblAddNet").Rows
                            sa(0) = dr("fldIp")
                            sa(1) = dr("fldM")
                            sa(2) = dr("fldSh")
                            sa(3) = dr("fldDns1")
                            sa(4) = dr("fldDns2")
                            sa(5) = dr("fldMac")
                            sa(6) = dr("fldPar")
                            sa(7) = dr("fldDopI")
                            ' Each item uses image index 0, and its Tag holds the fldKodAddNet
                            ' key.
                            lvi = New ListViewItem(sa, 0)
                            lvi.Tag = dr("fldKodAddNet")
                            lsv1.Items.Add(lvi)
                        Next
                    End If
                    ' add_device is called after the network list here, and again in the workplace
                    ' and depot blocks.
                    add_device()

                    Try
                        ' ds.Tables with a name returns Nothing when no table of that name exists
                        ' yet, so on the first refresh .Rows throws and the empty Catch lets the
                        ' method go on. Once the table exists, this empties it before the next
                        ' Fill.
                        ds.Tables("tblPeopleServicePeople").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Three-table join: the link row, the service record, and the tblSprPeople
                        ' row reached through tblSprServicePeople.fldKodPeople, filtered by the
                        ' selected person's code.
                        sdaService.SelectCommand.CommandText = "select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeople='" & sqlPeople & "' "
                        sdaService.Fill(ds, "tblPeopleServicePeople")
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLService.SelectCommand.CommandText = "select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeople='" & sqlPeople & "' "
                        sdaSQLService.Fill(ds, "tblPeopleServicePeople")
                    End If
                    trvPeopleService.Nodes.Clear()
                    If ArrGlPeopleServicePeople(0) = True Then
                        ' Only the first row is shown, so the tree holds at most one service node
                        ' even when several links exist.
                        If ds.Tables("tblPeopleServicePeople").Rows.Count > 0 Then
                            Dim drService As DataRow = ds.Tables("tblPeopleServicePeople").Rows(0)
                            Dim ntr As New tAdd
                            ' The node text joins fldFio, fldDol, fldAdr and fldNetName from the
                            ' joined row with ", " between them.
                            ntr.Text = drService("fldFio") + ", " + drService("fldDol") + ", " + drService("fldAdr") + ", " + drService("fldNetName")
                            ntr.ImageIndex = 0
                            ntr.SelectedImageIndex = 0
                            ' Tag holds the link key and Kode the service record code. Kode is
                            ' read by qualified name in mode "0" and plain name in mode "1", as
                            ' for the extra places.
                            ntr.Tag = drService("fldKodPeopleServicePeople")
                            If TypeOfVersion = "0" Then
                                ntr.Kode = drService("tblPeopleServicePeople.fldKodServicePeople")
                            End If
                            If TypeOfVersion = "1" Then
                                ntr.Kode = drService("fldKodServicePeople")
                            End If
                            trvPeopleService.Nodes.Add(ntr)
                        End If
                    End If

                    Try
                        ds.Tables("tblFamily").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' The relation name is returned under the alias fldRelation, so the list
                        ' shows the name rather than the relation code.
                        daF.SelectCommand.CommandText = "select tblFamily.*, tblSprRelation.fldName as fldRelation from tblFamily, tblSprRelation where tblFamily.fldKodRelation=tblSprRelation.fldKodRelation and tblFamily.fldKodPeople='" & sqlPeople & "' "
                        daF.Fill(ds, "tblFamily")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLF.SelectCommand.CommandText = "select tblFamily.*, tblSprRelation.fldName as fldRelation from tblFamily, tblSprRelation where tblFamily.fldKodRelation=tblSprRelation.fldKodRelation and tblFamily.fldKodPeople='" & sqlPeople & "' "
                        daSQLF.Fill(ds, "tblFamily")
                    End If
                    ' The entry controls for a new family record are reset: the date through
                    ' Set_RecDate, the relation to the first item, and name and note emptied.
                    Set_RecDate(EmptyString, txtDate)
                    ' The index is set only when the combo has items, because SelectedIndex = 0 on
                    ' an empty ComboBox throws ArgumentOutOfRangeException. The same guard is used
                    ' for the holiday, training, post and document combos.
                    If cmbRelation.Items.Count > 0 Then cmbRelation.SelectedIndex = 0
                    txtNameF.Text = EmptyString
                    txtNoteF.Text = EmptyString
                    lsvFamily.Items.Clear()
                    ' saF(6) has seven slots, one for each column copied from a family row.
                    Dim saF(6) As String
                    If ArrGlFamily(0) = True Then
                        For Each dr In ds.Tables("tblFamily").Rows
                            saF(0) = dr("fldDate")
                            saF(1) = dr("fldRelation")
                            saF(2) = dr("fldNameF")
                            saF(3) = dr("fldNoteF")
                            saF(4) = dr("fldChange")
                            saF(5) = dr("fldUser")
                            saF(6) = dr("fldOperator")
                            lvi = New ListViewItem(saF, 0)
                            lvi.Tag = dr("fldKodFamily")
                            lsvFamily.Items.Add(lvi)
                        Next
                    End If

                    Try
                        ds.Tables("tblHoliday").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Holidays follow the family pattern, with the holiday type name returned
                        ' under the alias fldTypeH.
                        daH.SelectCommand.CommandText = "select tblHoliday.*, tblSprTypeHoliday.fldName as fldTypeH from tblHoliday, tblSprTypeHoliday where tblHoliday.fldKodTypeHoliday=tblSprTypeHoliday.fldKodTypeHoliday and tblHoliday.fldKodPeople='" & sqlPeople & "' "
                        daH.Fill(ds, "tblHoliday")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLH.SelectCommand.CommandText = "select tblHoliday.*, tblSprTypeHoliday.fldName as fldTypeH from tblHoliday, tblSprTypeHoliday where tblHoliday.fldKodTypeHoliday=tblSprTypeHoliday.fldKodTypeHoliday and tblHoliday.fldKodPeople='" & sqlPeople & "' "
                        daSQLH.Fill(ds, "tblHoliday")
                    End If
                    ' Both holiday dates, the type combo and the note are reset before the list is
                    ' rebuilt.
                    Set_RecDate(EmptyString, txtD1H)
                    Set_RecDate(EmptyString, txtD2H)
                    If cmbTypeHoliday.Items.Count > 0 Then cmbTypeHoliday.SelectedIndex = 0
                    txtNoteH.Text = EmptyString
                    lsvHoliday.Items.Clear()
                    Dim saH(6) As String
                    If ArrGlHoliday(0) = True Then
                        For Each dr In ds.Tables("tblHoliday").Rows
                            saH(0) = dr("fldDate1")
                            saH(1) = dr("fldDate2")
                            saH(2) = dr("fldTypeH")
                            saH(3) = dr("fldNoteH")
                            saH(4) = dr("fldChange")
                            saH(5) = dr("fldUser")
                            saH(6) = dr("fldOperator")
                            lvi = New ListViewItem(saH, 0)
                            lvi.Tag = dr("fldKodHoliday")
                            lsvHoliday.Items.Add(lvi)
                        Next
                    End If

                    Try
                        ds.Tables("tblTraining").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Training rows are joined to their type name, returned as fldTypeT. The
                        ' list shows both dates, the type, the note and the three change columns.
                        daT.SelectCommand.CommandText = "select tblTraining.*, tblSprTypeTraining.fldName as fldTypeT from tblTraining, tblSprTypeTraining where tblTraining.fldKodTypeTraining=tblSprTypeTraining.fldKodTypeTraining and fldKodPeople='" & sqlPeople & "' "
                        daT.Fill(ds, "tblTraining")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLT.SelectCommand.CommandText = "select tblTraining.*, tblSprTypeTraining.fldName as fldTypeT from tblTraining, tblSprTypeTraining where tblTraining.fldKodTypeTraining=tblSprTypeTraining.fldKodTypeTraining and fldKodPeople='" & sqlPeople & "' "
                        daSQLT.Fill(ds, "tblTraining")
                    End If
                    Set_RecDate(EmptyString, txtD1T)
                    Set_RecDate(EmptyString, txtD2T)
                    If cmbTypeTraining.Items.Count > 0 Then cmbTypeTraining.SelectedIndex = 0
                    txtNoteT.Text = EmptyString
                    lsvTraining.Items.Clear()
                    Dim saT(6) As String
                    If ArrGlTraining(0) = True Then
                        For Each dr In ds.Tables("tblTraining").Rows
                            saT(0) = dr("fldDate1")
                            saT(1) = dr("fldDate2")
                            saT(2) = dr("fldTypeT")
                            saT(3) = dr("fldNoteT")
                            saT(4) = dr("fldChange")
                            saT(5) = dr("fldUser")
                            saT(6) = dr("fldOperator")
                            lvi = New ListViewItem(saT, 0)
                            lvi.Tag = dr("fldKodTraining")
                            lsvTraining.Items.Add(lvi)
                        Next
                    End If

                    Try
                        ds.Tables("tblWorkBook").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Work history is joined to tblSprPost, with the post name returned as
                        ' fldPost.
                        daW.SelectCommand.CommandText = "select tblWorkBook.*, tblSprPost.fldName as fldPost from tblWorkBook, tblSprPost where tblWorkBook.fldKodPost=tblSprPost.fldKodPost and fldKodPeople='" & sqlPeople & "' "
                        daW.Fill(ds, "tblWorkBook")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLW.SelectCommand.CommandText = "select tblWorkBook.*, tblSprPost.fldName as fldPost from tblWorkBook, tblSprPost where tblWorkBook.fldKodPost=tblSprPost.fldKodPost and fldKodPeople='" & sqlPeople & "' "
                        daSQLW.Fill(ds, "tblWorkBook")
                    End If
                    Set_RecDate(EmptyString, txtD1W)
                    Set_RecDate(EmptyString, txtD2W)
                    If cmbPost.Items.Count > 0 Then cmbPost.SelectedIndex = 0
                    txtCompany.Text = EmptyString
                    txtNoteW.Text = EmptyString
                    lsvWorkBook.Items.Clear()
                    ' Dim saW(7) gives eight slots, one more than the other history lists, for the
                    ' extra fldCompany column.
                    Dim saW(7) As String
                    If ArrGlWorkBook(0) = True Then
                        For Each dr In ds.Tables("tblWorkBook").Rows
                            saW(0) = dr("fldDate1")
                            saW(1) = dr("fldDate2")
                            saW(2) = dr("fldPost")
                            saW(3) = dr("fldCompany")
                            saW(4) = dr("fldNoteW")
                            saW(5) = dr("fldChange")
                            saW(6) = dr("fldUser")
                            saW(7) = dr("fldOperator")
                            lvi = New ListViewItem(saW, 0)
                            lvi.Tag = dr("fldKodWorkBook")
                            lsvWorkBook.Items.Add(lvi)
                        Next
                    End If

                    Try
                        ds.Tables("tblDocuments").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Documents are joined to tblSprDocuments, with the document name returned
                        ' as fldNameDoc.
                        daDoc.SelectCommand.CommandText = "select tblDocuments.*, tblSprDocuments.fldName as fldNameDoc from tblDocuments, tblSprDocuments where tblDocuments.fldKodDocument=tblSprDocuments.fldKodDocument and tblDocuments.fldKodPeople='" & sqlPeople & "' "
                        daDoc.Fill(ds, "tblDocuments")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLDoc.SelectCommand.CommandText = "select tblDocuments.*, tblSprDocuments.fldName as fldNameDoc from tblDocuments, tblSprDocuments where tblDocuments.fldKodDocument=tblSprDocuments.fldKodDocument and tblDocuments.fldKodPeople='" & sqlPeople & "' "
                        daSQLDoc.Fill(ds, "tblDocuments")
                    End If
                    txtSerP.Text = EmptyString
                    txtNP.Text = EmptyString
                    ' The issue date resets to today rather than to an empty value. The string
                    ' from ToShortDateString is converted back on assignment under Option Strict
                    ' Off.
                    txtDateV.Value = Today.ToShortDateString
                    If cmbDocuments.Items.Count > 0 Then cmbDocuments.SelectedIndex = 0
                    txtNv.Text = EmptyString
                    TextBox5.Text = EmptyString
                    lsvDocuments.Items.Clear()
                    ' saD(8) gives nine slots for the nine document columns.
                    Dim saD(8) As String
                    If ArrGlDocuments(0) = True Then
                        For Each dr In ds.Tables("tblDocuments").Rows
                            saD(0) = dr("fldNameDoc")
                            saD(1) = dr("fldSerDoc")
                            saD(2) = dr("fldNDoc")
                            saD(3) = dr("fldDateVDoc")
                            saD(4) = dr("fldNVDoc")
                            saD(5) = dr("fldNote")
                            saD(6) = dr("fldChange")
                            saD(7) = dr("fldUser")
                            saD(8) = dr("fldOperator")
                            lvi = New ListViewItem(saD, 0)
                            lvi.Tag = dr("fldKodDocuments")
                            lsvDocuments.Items.Add(lvi)
                        Next
                    End If
                Else
                    ' The message says the employee was not found and may have been deleted by
                    ' another user.
                    MsgBox("Сотрудник не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
            ' Workplace block. It mirrors the person block: main row, linked people, network
            ' settings, devices and service person.
            If Not tr.KodPlace = "xxx" Then
                Button2.Visible = ArrGlF5(1)
                Button3.Visible = ArrGlF5(2)
                Button1.Visible = ArrGlF5(3)
                Button5.Visible = ArrGlF5(3)
                ' Button26 and Button25 follow element 3, the same flag as Button1 and Button5.
                Button26.Visible = ArrGlF5(3)
                Button25.Visible = ArrGlF5(3)
                Button24.Visible = ArrGlAddPeople(2)
                Button23.Visible = ArrGlAddPeople(1)
                Button68.Visible = ArrGlPlaceServicePeople(2)
                Button67.Visible = ArrGlPlaceServicePeople(1)
                refrLock()
                If TypeOfVersion = "0" Then
                    da5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & sqlPlace & "' "
                    da5.Fill(ds, "tblSprPlace")
                End If
                If TypeOfVersion = "1" Then
                    daSQL5.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace='" & sqlPlace & "' "
                    daSQL5.Fill(ds, "tblSprPlace")
                End If
                If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprPlace").Rows(0)
                    setInfoPlace(dr)
                    ' The domain is set through arrDomainP and cmbDomainP, kept apart from the
                    ' person block's domain lookup.
                    set_index(arrDomainP, dr("fldKodDomain"), cmbDomainP)
                    TextBox4P.Text = ""
                    ' The device count is filtered by fldKodPlace and written to TextBox4P, which
                    ' is emptied just before.
                    setText(sc, "select count(fldKodDevice) as k from tblDevice where fldKodPlace='" & sqlPlace & "' group by fldKodPlace ", TextBox4P, sdevp, "", False)
                    setNom("tblDevice", "fldInvNom", "fldKodPlace", tr.KodPlace, TextBox12, True)
                    setNom("tblDevice", "fldSerNom", "fldKodPlace", tr.KodPlace, TextBox11, True)
                    TreeView2.Nodes.Clear()
                    ' setPeople gets fldKodPeople from the place row before the ds.Clear below
                    ' removes that row.
                    setPeople(TreeView2, dr("fldKodPeople"), iml2P)
                    Try
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Joining tblSprPeople gives each linked person row the fldIco column used
                        ' for its node icon.
                        da7.SelectCommand.CommandText = "select * from tblAddPeople, tblSprPeople where tblAddPeople.fldKodPlace='" & sqlPlace & "' " & _
                                                            " and tblAddPeople.fldKodPeople=tblSprPeople.fldKodPeople "
                        da7.Fill(ds, "tblAddPeople")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQL7.SelectCommand.CommandText = "select * from tblAddPeople, tblSprPeople where tblAddPeople.fldKodPlace='" & sqlPlace & "' " & _
                                                            " and tblAddPeople.fldKodPeople=tblSprPeople.fldKodPeople"
                        daSQL7.Fill(ds, "tblAddPeople")
                    End If
                    TreeView1.Nodes.Clear()
                    iml3P.Images.Clear()
                    If ArrGlAddPeople(0) = True Then
                        For Each dr In ds.Tables("tblAddPeople").Rows
                            Dim ntr As New MTr
                            ' Both joined tables hold fldKodPeople with equal values, so the
                            ' qualified name in mode "0" and the plain name in mode "1" give the
                            ' same code.
                            If TypeOfVersion = "0" Then
                                ntr.KodPeople = dr("tblAddPeople.fldKodPeople")
                            End If
                            If TypeOfVersion = "1" Then
                                ntr.KodPeople = dr("fldKodPeople")
                            End If
                            ntr.SetString(dr)
                            ' fldIco must hold a byte array, which is decoded into the image added
                            ' to iml3P.
                            Dim strm As MemoryStream = New MemoryStream(CType(dr("fldIco"), Byte()))
                            iml3P.Images.Add(Image.FromStream(strm))
                            ntr.Tag = dr("fldKodAddPeople")
                            ' iml3P is cleared before the loop in the same way. Count - 1 is the index
                            ' of the icon added on the line above.
                            ntr.ImageIndex = iml3P.Images.Count - 1
                            ntr.SelectedImageIndex = iml3P.Images.Count - 1
                            TreeView1.Nodes.Add(ntr)
                        Next
                    End If
                    ' ds is cleared before the network query, as in the person block.
                    Try
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        ' Network settings are filtered by fldKodPlace but fill the same lsv1 and
                        ' entry boxes as the person block.
                        daN.SelectCommand.CommandText = "select * from tblAddNet where fldKodPlace='" & sqlPlace & "' "
                        daN.Fill(ds, "tblAddNet")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLN.SelectCommand.CommandText = "select * from tblAddNet where fldKodPlace='" & sqlPlace & "' "
                        daSQLN.Fill(ds, "tblAddNet")
                    End If
                    txtIp.Text = EmptyString
                    txtM.Text = EmptyString
                    txtSh.Text = EmptyString
                    txtDns1.Text = EmptyString
                    txtDns2.Text = EmptyString
                    txtMac.Text = EmptyString
                    txtPar.Text = EmptyString
                    txtDopI.Text = EmptyString
                    lsv1.Items.Clear()
                    Dim sa(7) As String
                    Dim lvi As ListViewItem
                    If ArrGlAddNet(0) = True Then
                        For Each dr In ds.Tables("tblAddNet").Rows
                            sa(0) = dr("fldIp")
                            sa(1) = dr("fldM")
                            sa(2) = dr("fldSh")
                            sa(3) = dr("fldDns1")
                            sa(4) = dr("fldDns2")
                            sa(5) = dr("fldMac")
                            sa(6) = dr("fldPar")
                            sa(7) = dr("fldDopI")
                            lvi = New ListViewItem(sa, 0)
                            lvi.Tag = dr("fldKodAddNet")
                            lsv1.Items.Add(lvi)
                        Next
                    End If
                    add_device()

                    Try
                        ' The same Try covers the first refresh, when tblPlaceServicePeople does
                        ' not exist in ds yet.
                        ds.Tables("tblPlaceServicePeople").Rows.Clear()
                    Catch ex As Exception
                    End Try
                    If TypeOfVersion = "0" Then
                        sdaPlaceService.SelectCommand.CommandText = "select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlace='" & sqlPlace & "' "
                        sdaPlaceService.Fill(ds, "tblPlaceServicePeople")
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLPlaceService.SelectCommand.CommandText = "select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlace='" & sqlPlace & "' "
                        sdaSQLPlaceService.Fill(ds, "tblPlaceServicePeople")
                    End If
                    trvPlaceService.Nodes.Clear()
                    If ArrGlPlaceServicePeople(0) = True Then
                        ' As for people, only the first service link is shown, so trvPlaceService
                        ' holds at most one node.
                        If ds.Tables("tblPlaceServicePeople").Rows.Count > 0 Then
                            Dim drService As DataRow = ds.Tables("tblPlaceServicePeople").Rows(0)
                            Dim ntr As New tAdd
                            ntr.Text = drService("fldFio") + ", " + drService("fldDol") + ", " + drService("fldAdr") + ", " + drService("fldNetName")
                            ntr.ImageIndex = 0
                            ntr.SelectedImageIndex = 0
                            ntr.Tag = drService("fldKodPlaceServicePeople")
                            If TypeOfVersion = "0" Then
                                ntr.Kode = drService("tblPlaceServicePeople.fldKodServicePeople")
                            End If
                            If TypeOfVersion = "1" Then
                                ntr.Kode = drService("fldKodServicePeople")
                            End If
                            trvPlaceService.Nodes.Add(ntr)
                        End If
                    End If

                Else
                    MsgBox("Рабочее место не найдено, возможно, оно было удалено другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
            ' Depot block. It loads only the depot row and device data, and Button5 is always
            ' hidden here.
            If Not tr.KodDepot = "xxx" Then
                Button2.Visible = ArrGlF6(1)
                Button3.Visible = ArrGlF6(2)
                Button1.Visible = ArrGlF6(3)
                Button5.Visible = False
                refrLock()
                If TypeOfVersion = "0" Then
                    da8.SelectCommand.CommandText = "select * from tblSprDepot where fldKodDepot='" & sqlDepot & "' "
                    da8.Fill(ds, "tblSprDepot")
                End If
                If TypeOfVersion = "1" Then
                    daSQL8.SelectCommand.CommandText = "select * from tblSprDepot where fldKodDepot='" & sqlDepot & "' "
                    daSQL8.Fill(ds, "tblSprDepot")
                End If
                If ds.Tables("tblSprDepot").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprDepot").Rows(0)
                    ' All seven depot fields, including the change columns tChange, tUser and
                    ' tOperator, go through loadText.
                    txtNameD.Text = loadText(dr, "fldName")
                    txtAdrD.Text = loadText(dr, "fldAdr")
                    txtFioD.Text = loadText(dr, "fldFio")
                    txtNoteD.Text = loadText(dr, "fldNote")
                    tChange.Text = loadText(dr, "fldChange")
                    tUser.Text = loadText(dr, "fldUser")
                    tOperator.Text = loadText(dr, "fldOperator")
                    ' add_device is called once the depot's text fields are filled.
                    add_device()
                Else
                    ' The message says the depot was not found and may have been deleted by
                    ' another user.
                    MsgBox("Склад не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    tr.Remove()
                    Exit Sub
                End If
            End If
        End If
        ' Reached when no node is selected or when no block took the not-found exit; focus returns
        ' to trv1.
        trv1.Select()
    End Sub
End Class
