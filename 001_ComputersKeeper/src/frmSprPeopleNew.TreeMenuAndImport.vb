' Handles the tree menu, the picture buttons and the file import on a form whose tree trv1 holds
' MTr nodes; the code treats a node's kind as whichever of its Kod properties (KodFirm, KodShop,
' KodSite, KodPlace, KodPeople, KodDepot) is not "xxx". Most handlers read the selected node, copy
' its codes into shared variables such as strKodPlace, strKodPeople and strKodDepot, and then open
' a dialog (frmShowDevice, frmShow, frmShowProgramms, frmImport) with no arguments, so those
' variables must be set before each ShowDialog. New place and depot records are built as rows of
' ds, saved through the adapter pair chosen by TypeOfVersion ("0" uses da5, da8 and daDev; "1"
' uses the daSQL ones), and mirrored as tree nodes whose icon is appended to iml. Load restores,
' and Closing saves, the trv1 width and lsv1dev height when P_Win is set.
Partial Public Class frmSprPeopleNew
    Inherits parent

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Selects the node under the pointer for any mouse button, so a right-click makes the clicked
    ''' node current before a menu acts on it; GetNodeAt returns Nothing over empty space, and then
    ''' the selection is left as it was.
    ''' </summary>
    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        Me.mySelView1 = Me.TreeView1.GetNodeAt(e.X, e.Y)
        If Me.mySelView1 IsNot Nothing Then
            Me.TreeView1.SelectedNode = Me.mySelView1
            Me.TreeView1.Select()
        End If
    End Sub

#Region " Menu "

    ''' <summary>
    ''' Adds a new place under a site. The firm, shop and site nodes (sf1, sf2, s1) are worked out
    ''' from the depth of the selected node, and the row is written only when all three are found.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        Dim ost As String
        Dim arr_byte(1500) As Byte
        Dim d1 As MTr, m1 As MTr
        Dim sf1 As MTr = Nothing, sf2 As MTr = Nothing, s1 As MTr = Nothing

        If Not Me.trv1.SelectedNode Is Nothing Then

            ' The whole place table is loaded first so that its row count can be checked against
            ' maxPlace.
            If TypeOfVersion = "0" Then
                Me.da5.SelectCommand.CommandText = "select * from tblSprPlace"
                Me.da5.Fill(ds, "tblSprPlace")
            End If
            If TypeOfVersion = "1" Then
                Me.daSQL5.SelectCommand.CommandText = "select * from tblSprPlace"
                Me.daSQL5.Fill(ds, "tblSprPlace")
            End If
            ' With maxPlace at 10 and 10 rows already stored, this test fails and the limit
            ' message below is shown instead.
            If ds.Tables("tblSprPlace").Rows.Count < maxPlace Then
                d1 = CType(Me.trv1.SelectedNode, MTr)
                Try
                    ' Errors from clearing ds are ignored, so a failed clear does not stop the
                    ' insert.
                    Me.ds.Clear()
                Catch ex As Exception

                End Try
                Me.dr = Me.ds.Tables("tblSprPlace").NewRow()
                add_tmp(Me.dr, "fldKodPlace")
                setEmptyPlace(Me.dr)
                ' A firm node resolves to its first shop and that shop's first site; if the firm
                ' has no shop, or the shop has no site, s1 stays Nothing and nothing is inserted.
                If d1.KodFirm <> "xxx" Then
                    sf1 = d1
                    If d1.GetNodeCount(False) > 0 Then
                        sf2 = CType(d1.Nodes(0), MTr)
                        If sf2.GetNodeCount(False) > 0 Then
                            s1 = CType(sf2.Nodes(0), MTr)
                        Else
                            s1 = Nothing
                        End If
                    Else
                        sf2 = Nothing : s1 = Nothing
                    End If
                End If

                ' A shop node takes its parent as the firm and its first child as the site.
                If d1.KodShop <> "xxx" Then
                    sf1 = CType(d1.Parent, MTr)
                    sf2 = d1
                    If sf2.GetNodeCount(False) > 0 Then
                        s1 = CType(sf2.Nodes(0), MTr)
                    Else
                        s1 = Nothing
                    End If
                End If

                ' These checks run in sequence, so a later matching branch overwrites the triple
                ' set by an earlier one.
                If d1.KodSite <> "xxx" Then
                    sf1 = CType(d1.Parent.Parent, MTr)
                    sf2 = CType(d1.Parent, MTr)
                    s1 = d1
                End If

                ' People and place nodes hang under a site, so one, two and three Parent steps
                ' reach the site, the shop and the firm.
                If d1.KodPeople <> "xxx" Or d1.KodPlace <> "xxx" Then
                    sf1 = CType(d1.Parent.Parent.Parent, MTr)
                    sf2 = CType(d1.Parent.Parent, MTr)
                    s1 = CType(d1.Parent, MTr)
                End If
                ' If any level is missing, the method ends silently, without a row, a save or a
                ' message.
                If Not sf1 Is Nothing And Not sf2 Is Nothing And Not s1 Is Nothing Then
                    Me.dr("fldKodFirm") = sf1.KodFirm
                    Me.dr("fldKodShop") = sf2.KodShop
                    Me.dr("fldKodSite") = s1.KodSite
                    Me.dr("fldNFile1") = EmptyString
                    Me.dr("fldNFile2") = EmptyString
                    Me.dr("fldNFile") = EmptyString
                    Me.dr("fldKodPeople") = "xxx"

                    ' The domain code is the single value tblCommand1 returns for tbldomain; an
                    ' empty result is stored as "xxx", the same marker used for unset codes.
                    ost = Module_main.tblCommand1("select fldKodDomain from tbldomain ")
                    Me.dr("fldNFileI") = EmptyString
                    If ost = "" Then ost = "xxx"
                    Me.dr("fldKodDomain") = ost.Trim

                    ' The icon reaches the byte array through a temporary file, which is deleted
                    ' afterwards. arr_byte is resized to the file's length, so the column receives
                    ' exactly the file's bytes.
                    ost = System.IO.Path.GetTempFileName
                    Me.pct5.Image.Save(ost)
                    Dim fstr As New System.IO.FileStream(ost, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Try
                        ReDim arr_byte(CInt(fstr.Length) - 1)
                        fstr.Read(arr_byte, 0, fstr.Length)
                        Me.dr("fldIconPlace") = arr_byte
                    Finally
                        fstr.Close()
                        System.IO.File.Delete(ost)
                    End Try

                    ' The image is appended last, so its index is Images.Count - 1, which is the
                    ' value given to the new node below.
                    Me.iml.Images.Add(Me.pct5.Image)

                    ' The row has to be in ds before update_table writes it; only the version "0"
                    ' call passes the extra True.
                    add_Row(Me.ds, Me.dr, "tblSprPlace", "fldKodPlace")
                    If TypeOfVersion = "0" Then update_table(Me.ds, Me.da5, "tblSprPlace", "fldKodPlace", Me.dr, True)
                    If TypeOfVersion = "1" Then update_table(Me.ds, Me.daSQL5, "tblSprPlace", "fldKodPlace", Me.dr)

                    m1 = New MTr
                    ' The node's key is read from the row after the save, so it carries whatever
                    ' fldKodPlace holds once add_Row and update_table have run.
                    m1.KodPlace = Me.dr("fldKodPlace")

                    m1.SetString(Me.dr)
                    m1.ImageIndex = Me.iml.Images.Count - 1
                    m1.SelectedImageIndex = Me.iml.Images.Count - 1

                    ' The new place node is attached under the resolved site, not under the node
                    ' that was clicked.
                    s1.Nodes.Add(m1)

                End If

            Else
                ' The limit number is appended to the s3 text so that the message shows the
                ' maximum.
                MsgBox(s3 & Trim(Str(maxPlace)), MsgBoxStyle.Exclamation, s4P)
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Shows the picture named in txtNFile1, taken from the User_Pictures folder. The path reaches
    ''' frmPict only through the shared ShowPicture, which is cleared once the dialog closes.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Dim f As String = User_Pictures & "\" & Me.txtNFile1.Text.Trim
        If System.IO.File.Exists(f) Then
            Try
                ShowPicture = f
                Dim frm As New frmPict
                frm.ShowDialog(Me)
                ShowPicture = ""
            Catch ex As Exception

            End Try
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Same as Button28_Click, but for the file named in txtNFile2.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Dim f As String = User_Pictures & "\" & Me.txtNFile2.Text.Trim
        If System.IO.File.Exists(f) Then
            Try
                ShowPicture = f
                Dim frm As New frmPict
                frm.ShowDialog(Me)
                ShowPicture = ""
            Catch ex As Exception

            End Try
        Else
            MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ShowDevp()
    End Sub

    ''' <summary>
    ''' Sets the shared device context from the selected node and opens frmShowDevice. If
    ''' tblCommand1 returns an empty string for the device lookup, the user is asked before an empty
    ''' device list is opened.
    ''' </summary>
    Private Sub ShowDevp()
        Dim d1 As MTr
        If Not Me.trv1.SelectedNode Is Nothing Then
            d1 = CType(Me.trv1.SelectedNode, MTr)

            If d1.KodPlace <> "xxx" Then
                ' For a place, the people and depot codes are forced to "xxx", so the lookup
                ' matches only devices assigned to the place itself.
                strKodPeople = "xxx" : strKodDepot = "xxx"
                strKodPlace = d1.KodPlace : strKodFirm = d1.SKodFirm
                strKodShop = d1.SKodShop : strKodSite = d1.SKodSite
                strWhere = ""
                ' Single quotes are doubled before the codes are put inside the SQL literals, so a
                ' quote in a code does not end the string early.
                If tblCommand1("select fldKodDevice from tblDevice where fldKodPlace='" & Replace(strKodPlace, "'", "''") & "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "' and fldKodDepot='" & Replace(strKodDepot, "'", "''") & "' ") <> "" Then
                    Dim frm As New frmShowDevice
                    frm.ShowDialog(Me)
                Else
                    If MsgBox("На этом рабочем месте нет устройств." & vbCr & "Будете заводить новые?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        Dim frm As New frmShowDevice
                        frm.ShowDialog(Me)
                    End If
                End If
            End If
            ' For a person, the place code is reset to "xxx", which keeps devices at the person's
            ' workplace out of this lookup.
            If d1.KodPeople <> "xxx" Then
                strKodPeople = d1.KodPeople : strKodDepot = "xxx"
                strKodPlace = "xxx" : strKodFirm = d1.SKodFirm
                strKodShop = d1.SKodShop : strKodSite = d1.SKodSite
                strWhere = ""
                If tblCommand1("select fldKodDevice from tblDevice where fldKodPlace='" & Replace(strKodPlace, "'", "''") & "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "' and fldKodDepot='" & Replace(strKodDepot, "'", "''") & "' ") <> "" Then
                    Dim frm As New frmShowDevice
                    frm.ShowDialog(Me)
                Else
                    If MsgBox("У сотрудника нет устройств." & vbCr & "Будете заводить новые?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        Dim frm As New frmShowDevice
                        frm.ShowDialog(Me)
                    End If
                End If
            End If
            ' A depot clears the firm, shop and site codes as well, because depot nodes are added
            ' at the root of the tree and not under any firm.
            If d1.KodDepot <> "xxx" Then
                strKodPeople = "xxx" : strKodDepot = d1.KodDepot
                strKodPlace = "xxx" : strKodFirm = "xxx"
                strKodShop = "xxx" : strKodSite = "xxx"
                strWhere = ""
                If tblCommand1("select fldKodDevice from tblDevice where fldKodPlace='" & Replace(strKodPlace, "'", "''") & "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "' and fldKodDepot='" & Replace(strKodDepot, "'", "''") & "' ") <> "" Then
                    Dim frm As New frmShowDevice
                    frm.ShowDialog(Me)
                Else
                    If MsgBox("На складе нет устройств." & vbCr & "Будете заводить новые?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        Dim frm As New frmShowDevice
                        frm.ShowDialog(Me)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the goods moved for the selected node. kod_show = 1 and type_Move = 3 are set before
    ''' either dialog opens, and kod_show is reset to 0 only after frmShow.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim NM As String = "Товары не найдены."
        Dim d1 As MTr
        If Not Me.trv1.SelectedNode Is Nothing Then
            d1 = CType(Me.trv1.SelectedNode, MTr)
            kod_show = 1 : type_Move = 3 : strKodPeople = d1.KodPeople
            strKodDevice = "xxx" : strKodDepot = d1.KodDepot : strKodPlace = d1.KodPlace
            If tblCommand1("SELECT * FROM tblMotionOutlay where fldKodPlace='" & Replace(strKodPlace, "'", "''") & "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "'  and fldKodDepot='" & Replace(strKodDepot, "'", "''") & "' ") <> "" Then
                ' A depot code of "xxx" means the node is not a depot, so the general frmShow is
                ' used; depots get frmShowOutlayDepot.
                If strKodDepot = "xxx" Then
                    Dim frm As New frmShow
                    frm.ShowDialog(Me) : kod_show = 0
                Else
                    Dim frmS1 As New frmShowOutlayDepot
                    frmS1.ShowDialog(Me)
                End If
            Else
                MsgBox(NM, MsgBoxStyle.Exclamation, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the programs listed for the selected place or person; with nothing found, the dialog
    ''' still opens if the user confirms.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim NM2 As String = "Программы не найдены." & vbCr & "Будете заводить новые?"
        Dim d1 As MTr
        If Not Me.trv1.SelectedNode Is Nothing Then
            d1 = CType(Me.trv1.SelectedNode, MTr)
            strKodPlace = d1.KodPlace : strKodPeople = d1.KodPeople
            If tblCommand1("SELECT * FROM tblProgramms WHERE fldKodPlace='" & Replace(strKodPlace, "'", "''") & _
            "' and fldKodPeople='" & Replace(strKodPeople, "'", "''") & "' ") <> "" Then
                Dim frm As New frmShowProgramms
                frm.ShowDialog(Me)
            Else
                If MsgBox(NM2, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    Dim frmS1 As New frmShowProgramms
                    frmS1.ShowDialog(Me)
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' Adds a new depot with blank name, address, name-of-person and note fields, saves it, and
    ''' adds its node at the root of trv1.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim dr1 As DataRow, fm1 As MTr
        Try
            Me.ds.Clear()
        Catch ex As Exception

        End Try

        dr1 = Me.ds.Tables("tblSprDepot").NewRow()
        add_tmp(dr1, "fldKodDepot")
        dr1("fldName") = EmptyString
        dr1("fldAdr") = EmptyString
        dr1("fldFio") = EmptyString
        dr1("fldNote") = EmptyString

        ' The depot icon is appended to iml before the node is built, so Images.Count - 1 below
        ' points at it.
        Me.iml.Images.Add(Me.pctDep.Image)
        Module_main.add_Row(ds, dr1, "tblSprDepot", "fldKodDepot")

        If TypeOfVersion = "0" Then update_table(ds, da8, "tblSprDepot", "fldKoddepot", dr1, True)
        If TypeOfVersion = "1" Then update_table(ds, daSQL8, "tblSprDepot", "fldKodDepot", dr1)

        fm1 = New MTr
        fm1.KodDepot = dr1("fldKodDepot")
        fm1.SetString(dr1)
        fm1.ImageIndex = Me.iml.Images.Count - 1
        fm1.SelectedImageIndex = Me.iml.Images.Count - 1
        Me.trv1.Nodes.Add(fm1)
        ' The new depot becomes the selection, so menu actions that follow work on it.
        trv1.SelectedNode = fm1 : trv1.Select()
    End Sub

    ''' <summary>
    ''' When the tree and devices are enabled and PcDevp is set, the device dialog opens at once for
    ''' whatever node is selected during load.
    ''' </summary>
    Private Sub frmSprPeopleNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If EnableTree And EnableDevice Then
            If PcDevp = True Then
                ShowDevp()
            End If
        End If

        If P_Win Then
            Dim i As Integer
            i = getSet(MyName, MySection, "TRVks")
            ' A negative value from getSet keeps the size set in the designer; otherwise it
            ' replaces the trv1 width, and then the lsv1dev height.
            If i >= 0 Then
                Me.trv1.Size = New Size(i, Me.trv1.Size.Height)
            End If
            i = getSet(MyName, MySection, "LSVks")
            If i >= 0 Then
                Me.lsv1dev.Size = New Size(Me.lsv1dev.Size.Width, i)
            End If
        End If
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        ' Both browse buttons hand their own text box to open_NfileImport; Button31 fills
        ' txtNFileI, Button34 fills txtNFileIP.
        open_NfileImport(Me.txtNFileIP)
    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        open_NfileImport(Me.txtNFileI)
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' Runs frmImport on the file named in txtNFileI, which is looked up in the Cfk_dir folder.
        ' The name must be neither EmptyString nor "".
        If Me.txtNFileI.Text <> EmptyString And Me.txtNFileI.Text <> "" Then
            ' PEnableImport is true only while this handler runs and is set back to false
            ' afterwards, whether or not the file was found.
            PEnableImport = True
            PNameFileImport = Cfk_dir & "\" & Me.txtNFileI.Text

            If System.IO.File.Exists(PNameFileImport) Then
                ' With no node selected, the place and people codes are left as the last handler
                ' set them.
                If Not Me.trv1.SelectedNode Is Nothing Then
                    Dim d1 As MTr
                    d1 = CType(Me.trv1.SelectedNode, MTr)
                    strKodPlace = d1.KodPlace : strKodPeople = d1.KodPeople
                    ' Imports always target a place or a person, so the depot code is forced to
                    ' "xxx".
                    strKodDepot = "xxx"
                End If

                Dim frm As New frmImport
                frm.ShowDialog(Me)
            Else
                MsgBox("Файл " & PNameFileImport & " не найден.", MsgBoxStyle.Information, "Внимание ...")
            End If

            PEnableImport = False

        End If
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Me.txtNFileI.Text = EmptyString
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' Same as Button32_Click, but for the file named in txtNFileIP.
        If Me.txtNFileIP.Text <> EmptyString And Me.txtNFileIP.Text <> "" Then
            PEnableImport = True
            PNameFileImport = Cfk_dir & "\" & Me.txtNFileIP.Text

            If System.IO.File.Exists(PNameFileImport) Then
                If Not Me.trv1.SelectedNode Is Nothing Then
                    Dim d1 As MTr
                    d1 = CType(Me.trv1.SelectedNode, MTr)
                    strKodPlace = d1.KodPlace : strKodPeople = d1.KodPeople
                    strKodDepot = "xxx"
                End If

                Dim frm As New frmImport
                frm.ShowDialog(Me)
            Else
                MsgBox("Файл " & PNameFileImport & " не найден.", MsgBoxStyle.Information, "Внимание ...")
            End If

            PEnableImport = False

        End If
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Me.txtNFileIP.Text = EmptyString

    End Sub

    ''' <summary>
    ''' Saves the splitter sizes under the same keys Load reads. Errors while saving are swallowed
    ''' so that unlock still runs.
    ''' </summary>
    Private Sub frmSprPeopleNew_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try
            If P_Win Then
                SaveSetting(MyName, MySection, "TRVks", Me.trv1.Size.Width.ToString)
                SaveSetting(MyName, MySection, "LSVks", Me.lsv1dev.Size.Height.ToString)
            End If
        Catch ex As Exception

        End Try

        unlock()
    End Sub

    ''' <summary>
    ''' Adding a device here only reloads the device list for the selected node.
    ''' </summary>
    Private Sub add_device()
        refr_devv()
    End Sub

    ''' <summary>
    ''' Sets the same node context as ShowDevp, but refreshes the device list in place instead of
    ''' opening a dialog.
    ''' </summary>
    Private Sub refr_devv()
        Dim d1 As MTr
        If Not Me.trv1.SelectedNode Is Nothing Then
            d1 = CType(Me.trv1.SelectedNode, MTr)

            If d1.KodPlace <> "xxx" Then
                strKodPeople = "xxx" : strKodDepot = "xxx"
                strKodPlace = d1.KodPlace : strKodFirm = d1.SKodFirm
                strKodShop = d1.SKodShop : strKodSite = d1.SKodSite
                strWhere = ""
                refr_dev()
            End If
            If d1.KodPeople <> "xxx" Then
                strKodPeople = d1.KodPeople : strKodDepot = "xxx"
                strKodPlace = "xxx" : strKodFirm = d1.SKodFirm
                strKodShop = d1.SKodShop : strKodSite = d1.SKodSite
                strWhere = ""
                refr_dev()
            End If
            If d1.KodDepot <> "xxx" Then
                strKodPeople = "xxx" : strKodDepot = d1.KodDepot
                strKodPlace = "xxx" : strKodFirm = "xxx"
                strKodShop = "xxx" : strKodSite = "xxx"
                strWhere = ""
                refr_dev()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads dsDev from the shared context. The codes are first copied into the ...Dev variables,
    ''' so the query uses the context that was current when the list was built.
    ''' </summary>
    Private Sub refr_dev()
        Dim ost As String

        StrKodPlaceDev = strKodPlace : StrKodPeopleDev = strKodPeople
        StrKodDepotDev = strKodDepot : StrKodFirmDev = strKodFirm
        StrKodShopDev = strKodShop : StrKodSiteDev = strKodSite
        ost = strKodDevice
        Try
            ' Only the rows are cleared; a failure here is ignored, and the fill below goes ahead.
            Me.dsDev.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try

        If TypeOfVersion = "0" Then
            ' tblDevice is joined to its type, model and state; the state's fldR, fldG, fldB and
            ' fldColor columns come along with each device row.
            Me.daDev.SelectCommand.CommandText = "select " & _
                "tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, " & _
                "tblDevice.*,tblSprType.*,tblSprModel.* " & _
                "from tblDevice, tblSprType, tblSprModel, tblSprState " & _
                "where tblDevice.fldKodPlace='" & Replace(StrKodPlaceDev, "'", "''") & "' and " & _
                "tblDevice.fldKodPeople='" & Replace(StrKodPeopleDev, "'", "''") & "' and " & _
                "tblDevice.fldKodDepot='" & Replace(StrKodDepotDev, "'", "''") & "' and " & _
                "tblDevice.fldKodType=tblSprType.fldKodType and " & _
                "tblDevice.fldKodModel=tblSprModel.fldKodModel AND " & _
                "tblDevice.fldKodState = tblSprState.fldKodState "

            ' Rows are ordered by type name, model name, serial number, inventory number, and then
            ' state.
            Me.daDev.SelectCommand.CommandText &= " order by tblSprType.fldNameType, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldKodState "
            Me.daDev.Fill(Me.dsDev)
        End If

        If TypeOfVersion = "1" Then
            Me.daSQLDev.SelectCommand.CommandText = "select " & _
               "tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, " & _
                "tblDevice.*,tblSprType.*,tblSprModel.* " & _
                "from tblDevice, tblSprType, tblSprModel, tblSprState " & _
                "where tblDevice.fldKodPlace='" & Replace(StrKodPlaceDev, "'", "''") & "' and " & _
                "tblDevice.fldKodPeople='" & Replace(StrKodPeopleDev, "'", "''") & "' and " & _
                "tblDevice.fldKodDepot='" & Replace(StrKodDepotDev, "'", "''") & "' and " & _
                "tblDevice.fldKodType=tblSprType.fldKodType and " & _
                "tblDevice.fldKodModel=tblSprModel.fldKodModel AND " & _
                "tblDevice.fldKodState = tblSprState.fldKodState "
            Me.daSQLDev.SelectCommand.CommandText &= " order by tblSprType.fldNameType, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldKodState "

            Me.daSQLDev.Fill(dsDev, "tblDevice")
        End If

        ' add_dev runs only when the flag ArrGlF1Dev(0) is set; afterwards, if SelDev holds a
        ' node, that node becomes the selection in trv1dev again.
        If ArrGlF1Dev(0) Then add_dev()
        If SelDev IsNot Nothing Then
            Me.trv1dev.SelectedNode = SelDev
            Me.trv1dev.Select()
        End If
    End Sub
End Class
