' Shows a four-level tree of firms, shops, sites and employees in trv2, and for the selected
' employee shows their devices in trv3 as a tree nested by parent device code. The constructor
' calls init_comp, which fills one DataSet through OleDb or SqlClient adapters depending on
' TypeOfVersion, builds trv2 and preselects the node whose code equals strKodPeople. Selecting an
' employee refills tblDevice, and add_dev/add_compl rebuild trv3 from it. A device picked with
' MenuItem1 is returned through the shared strKodDevice, and enable_DevicePeople is set True only
' on that path.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Public Class frmShowDevicePeople : Inherits parent
    '
    Dim s3 As String = "Внимание ..."
    Dim s4 As String = "Устройство не допускает расходников."
    ''' <summary>
    ''' Nodes last hit by a mouse press in trv2 and trv3, kept so the context menus act on the node
    ''' under the pointer.
    ''' </summary>
    Dim mySelectedNode As TreeNode = Nothing
    Dim mySelectedNode1 As TreeNode = Nothing
    Dim s1 As String = "Вы не выбрали сотрудника."
    Dim s2 As String = "Ошибка ..."

    ''' <summary>
    ''' Only one of the two adapter families is created, chosen by TypeOfVersion "0" (OleDb) or "1"
    ''' (SqlClient); the other stays Nothing.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da1, da2, da3, da4, da5, daGrFirm As OleDbDataAdapter
    Dim cm1, cm2, cm3, cm4, cm5, cmGrFirm As OleDbCommandBuilder
    '
    Dim cSQL As SqlConnection
    Dim daSQL1, daSQL2, daSQL3, daSQL4, daSQL5, daSQLGrFirm As SqlDataAdapter
    Dim cmSQL1, cmSQL2, cmSQL3, cmSQL4, cmSQL5, cmSQLGrFirm As SqlCommandBuilder
    '
    Dim ds As New DataSet
    Dim dr, dr1, dr2, dr3 As DataRow
    '
    Dim iml, iml1 As New ImageList
    ''' <summary>
    ''' Filled by GlobAccess per table; this form reads only element 0, as a switch that enables
    ''' each tree level.
    ''' </summary>
    Dim ArrGlF1(3), ArrGlF2(3), ArrGlF3(3), ArrGlF4(3), ArrGlF5(3) As Boolean
    ''' <summary>
    ''' The employee node whose code matched strKodPeople during tree building; it is selected at
    ''' the end of init_comp.
    ''' </summary>
    Dim selNode As TreeNode
    '

    Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub
    Private Sub init_comp() 'начальные установки

        Dim drs1(), drs2(), drs3(), drs4() As DataRow
        Dim drGr As DataRow
        Dim srt As String
        Dim ord As String
        Dim T1 As MTr
        Dim T2 As MTr
        Dim T3 As MTr
        Dim T4 As MTr
        Dim ms As MemoryStream
        Dim NeedSelect As Boolean = False

        ' Image lists are attached before any nodes are created, so the indices set below resolve
        ' against them.
        trv2.ImageList = iml
        trv3.ImageList = iml1
        ArrGlF1 = GlobAccess("tblSprFirm")
        ArrGlF2 = GlobAccess("tblSprShop")
        ArrGlF3 = GlobAccess("tblSite")
        ArrGlF4 = GlobAccess("tblSprPeople")
        ArrGlF5 = GlobAccess("tblDevice")
        ' Cleared at the start so that closing the form any way other than MenuItem1 leaves no
        ' device chosen.
        enable_DevicePeople = False
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da1 = New OleDbDataAdapter("select * from tblSprFirm order by fldName", c)
            cm1 = New OleDbCommandBuilder(da1)
            ' Filled without a table name, so in the OleDb branch the firm table gets the
            ' DataSet's default name; the code therefore reaches it through ds.Tables(0) in both
            ' branches.
            da1.Fill(ds)
            da2 = New OleDbDataAdapter("select * from tblSprShop order by fldName", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprShop")
            da3 = New OleDbDataAdapter("select * from tblSite order by fldNameSite", c)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds, "tblSite")
            ' The people table is first filled with rows whose code is 'xxx', those rows are
            ' cleared (errors ignored), and the command text is then replaced to load all people
            ' ordered by fldFio.
            da4 = New OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", c)
            cm4 = New OleDbCommandBuilder(da4)
            da4.Fill(ds, "tblSprPeople")
            Try
                ds.Tables("tblSprPeople").Clear()
            Catch rr As Exception
            End Try
            da4.SelectCommand.CommandText = "select * from tblSprPeople order by fldFio"
            da4.Fill(ds, "tblSprPeople")
            ' Device query joined to type, model and state through the WHERE clause with a
            ' positional parameter; it is not run here but in trv2_AfterSelect. If(...,"") turns a
            ' Nothing code into an empty string.
            da5 = New OleDbDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " + _
                                       "from tblDevice, tblSprType, tblSprModel, tblSprState " + _
                                       "where tblDevice.fldKodPeople=? and tblDevice.fldKodType=tblSprType.fldKodType " + _
                                       "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", c)
            da5.SelectCommand.Parameters.AddWithValue("@KodPeople", If(strKodPeople, ""))
            cm5 = New OleDbCommandBuilder(da5)
            ' For any group other than the administrator group, loads that group's tblGrFirm rows;
            ' those firms are hidden from the tree below.
            If NameGr <> Str_Name_Adm Then
                daGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
                daGrFirm.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, ""))
                cmGrFirm = New OleDbCommandBuilder(daGrFirm)
                daGrFirm.Fill(ds, "tblGrFirm")
            End If
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL1 = New SqlDataAdapter("select * from tblSprFirm order by fldName", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprFirm")
            daSQL2 = New SqlDataAdapter("select * from tblSprShop order by fldName", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprShop")
            daSQL3 = New SqlDataAdapter("select * from tblSite order by fldNameSite", cSQL)
            cmSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds, "tblSite")
            daSQL4 = New SqlDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", cSQL)
            cmSQL4 = New SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds, "tblSprPeople")
            Try
                ds.Tables("tblSprPeople").Clear()
            Catch rr As Exception
            End Try
            daSQL4.SelectCommand.CommandText = "select * from tblSprPeople order by fldFio"
            daSQL4.Fill(ds, "tblSprPeople")
            daSQL5 = New SqlDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " + _
                                       "from tblDevice, tblSprType, tblSprModel, tblSprState " + _
                                       "where tblDevice.fldKodPeople=@KodPeople and tblDevice.fldKodType=tblSprType.fldKodType " + _
                                       "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", cSQL)
            daSQL5.SelectCommand.Parameters.AddWithValue("@KodPeople", If(strKodPeople, ""))
            cmSQL5 = New SqlCommandBuilder(daSQL5)
            If NameGr <> Str_Name_Adm Then
                daSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@KodGr ", cSQL)
                daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, ""))
                cmSQLGrFirm = New SqlCommandBuilder(daSQLGrFirm)
                daSQLGrFirm.Fill(ds, "tblGrFirm")
            End If
        End If
        '
        srt = ""
        '
        'первый уровень - фирмы
        '
        If ArrGlF1(0) Then
            If NameGr <> Str_Name_Adm Then
                ' Builds a DataTable.Select filter that excludes every firm listed for the group.
                ' For firm codes A and B it becomes " fldKodFirm<>'A'  and  fldKodFirm<>'B' ". For
                ' the admin group, or with no group rows, srt stays empty and every firm is
                ' returned.
                srt = ""
                For Each drGr In ds.Tables("tblGrFirm").Rows
                    srt += IIf(srt <> "", " and ", "") + " fldKodFirm<>'" + drGr("fldKodFirm") + "' "
                Next
            End If
            ord = "fldName"
            ' Firms come from table 0, the first table filled. Only current rows are taken, sorted
            ' by fldName.
            drs1 = ds.Tables(0).Select(srt, ord, DataViewRowState.CurrentRows)
            For Each dr In drs1
                T1 = New MTr
                T1.KodFirm = dr("fldKodFirm")
                T1.SetString(dr)
                ' Each icon is read from the row's byte column and appended to iml. Count - 1 is
                ' therefore the index of the image just added.
                ms = New MemoryStream(CType(dr("fldIconFirm"), Byte()))
                iml.Images.Add(Image.FromStream(ms))
                T1.ImageIndex = iml.Images.Count - 1
                T1.SelectedImageIndex = iml.Images.Count - 1
                srt = "fldKodFirm = '" + dr("fldKodFirm") + "'"
                ord = "fldName"
                drs2 = ds.Tables("tblSprShop").Select(srt, ord, DataViewRowState.CurrentRows)
                '
                '
                'второй уровень - магазины
                '
                If ArrGlF2(0) Then
                    For Each dr1 In drs2
                        'изображение
                        ms = New MemoryStream(CType(dr1("fldIcoShop"), Byte()))
                        iml.Images.Add(Image.FromStream(ms))
                        'объект
                        T2 = New MTr
                        T2.KodShop = dr1("fldKodShop")
                        T2.SetString(dr1)
                        T2.ImageIndex = iml.Images.Count - 1
                        T2.SelectedImageIndex = iml.Images.Count - 1
                        ' Sites are filtered by both firm and shop codes, so a site belongs to
                        ' exactly one shop node.
                        srt = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "'"
                        ord = "fldNameSite"
                        drs3 = ds.Tables("tblSite").Select(srt, ord, DataViewRowState.CurrentRows)
                        '
                        '
                        'третий уровень - помещения
                        '
                        If ArrGlF3(0) Then
                            For Each dr2 In drs3
                                'изображение
                                ms = New MemoryStream(CType(dr2("fldIconSite"), Byte()))
                                iml.Images.Add(Image.FromStream(ms))
                                'объект
                                T3 = New MTr
                                T3.KodSite = dr2("fldKodSite")
                                T3.SetString(dr2)
                                T3.ImageIndex = iml.Images.Count - 1
                                T3.SelectedImageIndex = iml.Images.Count - 1
                                ' People are matched on firm, shop and site together.
                                srt = "fldKodFirm = '" + dr("fldKodFirm") + "' and fldKodShop='" + dr1("fldKodShop") + "' and fldKodSite='" + dr2("fldKodSite") + "' "
                                ord = "fldFio"
                                drs4 = ds.Tables("tblSprPeople").Select(srt, ord, DataViewRowState.CurrentRows)
                                '
                                '
                                'четвертый уровень - сотрудники
                                '
                                If ArrGlF4(0) Then
                                    For Each dr3 In drs4
                                        'изображение
                                        ms = New MemoryStream(CType(dr3("fldIco"), Byte()))
                                        iml.Images.Add(Image.FromStream(ms))
                                        'объект
                                        T4 = New MTr
                                        T4.KodPeople = dr3("fldKodPeople")
                                        ' Remembers the node of the person passed in strKodPeople;
                                        ' if several rows share that code, the last one wins.
                                        If T4.KodPeople = strKodPeople Then
                                            NeedSelect = True
                                            selNode = T4
                                        End If
                                        '
                                        T4.SetString(dr3)
                                        T4.ImageIndex = iml.Images.Count - 1
                                        T4.SelectedImageIndex = iml.Images.Count - 1
                                        ' Nodes are attached bottom-up. Each parent receives a
                                        ' child only after that child's own subtree is complete,
                                        ' and trv2 gets the firm node last.
                                        T3.Nodes.Add(T4)
                                    Next dr3
                                End If
                                T2.Nodes.Add(T3)
                            Next dr2
                        End If
                        T1.Nodes.Add(T2)
                    Next dr1
                End If
                trv2.Nodes.Add(T1)
            Next dr
        End If
        ' Setting SelectedNode raises trv2_AfterSelect, which loads this person's devices into
        ' trv3 as soon as the form opens.
        If (NeedSelect) AndAlso (selNode IsNot Nothing) Then
            trv2.SelectedNode = selNode
            trv2.Select()
        End If
        ' Reset again in case selecting the preselected node changed it.
        enable_DevicePeople = False
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If trv3.SelectedNode Is Nothing Then Exit Sub
        ' trv3 holds only MDev nodes built by add_compl, so the cast always applies there.
        Dim t As MDev = trv3.SelectedNode
        ' SRas marks whether a device accepts consumables. Only such devices are returned: their
        ' code goes into strKodDevice, the flag is set True, and the form closes.
        If Not t.SRas Then
            MsgBox(s4, MsgBoxStyle.Exclamation, s3)
        Else
            strKodDevice = t.KodDevice
            enable_DevicePeople = True
            Me.Close()
        End If

    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        ' Any mouse button selects the node under the pointer, so a right click makes the context
        ' menu act on that node and not on the previous selection.
        mySelectedNode = trv2.GetNodeAt(e.X, e.Y)
        If mySelectedNode IsNot Nothing Then
            trv2.SelectedNode = mySelectedNode
            trv2.Select()
        End If
    End Sub

    Private Sub trv3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv3.MouseDown
        mySelectedNode1 = trv3.GetNodeAt(e.X, e.Y)
        If mySelectedNode1 IsNot Nothing Then
            trv3.SelectedNode = mySelectedNode1
            trv3.Select()
        End If
    End Sub

    Private Sub ContextMenu2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu2.Popup
        If trv2.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv2.SelectedNode
        ' A KodPeople of "xxx" is treated as "no person", and MenuItem2 (open the person card) is
        ' hidden for such nodes.
        If t.KodPeople <> "xxx" Then
            MenuItem2.Visible = True
        Else
            MenuItem2.Visible = False
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv2.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv2.SelectedNode
        If t.KodPeople <> "xxx" Then
            ' Overwrites the shared strKodPeople with the clicked person and sets the shared flags
            ' read by frmSprPeopleNew before it opens modally.
            strKodPeople = t.KodPeople
            PublicEnablePeople = True
            PublicEnablePlace = False
            Dim frm As New frmSprPeopleNew
            frm.ShowDialog(Me)
        End If
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' GetNodeCount(False) counts only root nodes, so the menu item appears whenever at least
        ' one device is listed.
        If trv3.GetNodeCount(False) > 0 Then
            MenuItem1.Visible = True
        Else
            MenuItem1.Visible = False
        End If
    End Sub

    Private Sub trv2_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv2.AfterSelect
        ' trv3 and iml1 are emptied on every selection, so device image indices restart at 0 and
        ' match the rebuilt tree.
        trv3.Nodes.Clear()
        iml1.Images.Clear()
        If trv2.SelectedNode Is Nothing Then Exit Sub
        Dim t As MTr = trv2.SelectedNode
        If t.KodPeople <> "xxx" Then
            Try
                ' ds.Clear removes the rows of every table in ds, not only tblDevice. Any
                ' exception is ignored.
                ds.Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                da5.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " + _
                                           "from tblDevice, tblSprType, tblSprModel, tblSprState" + _
                                           " where tblDevice.fldKodPeople=? and tblDevice.fldKodType=tblSprType.fldKodType " + _
                                           "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                ' Only the person code changes between runs; it goes into the single positional
                ' parameter created in init_comp.
                da5.SelectCommand.Parameters(0).Value = If(t.KodPeople, "")
                da5.Fill(ds, "tblDevice")
            End If
            If TypeOfVersion = "1" Then
                daSQL5.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " + _
                                           "from tblDevice, tblSprType, tblSprModel, tblSprState" + _
                                           " where tblDevice.fldKodPeople=@KodPeople and tblDevice.fldKodType=tblSprType.fldKodType " + _
                                           "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                ' The SqlClient parameter is addressed by name, matching @KodPeople in the command
                ' text.
                daSQL5.SelectCommand.Parameters("@KodPeople").Value = If(t.KodPeople, "")
                daSQL5.Fill(ds, "tblDevice")
            End If
            ' Devices are shown only when the device level is enabled. Non-person nodes leave trv3
            ' empty.
            If ArrGlF5(0) Then add_dev()
        End If

    End Sub
    '
    '---------------------------------
    '
    Private Sub add_dev()
        Dim T As MDev = Nothing
        ' Top-level devices are those whose parent code fldKodDevice1 is "xxx". Passing Nothing as
        ' the parent makes add_compl add them straight to trv3.
        If ds.Tables("tblDevice").Rows.Count > 0 Then
            add_compl(T, "xxx")
        Else
            trv3.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Recursively builds the device tree. It selects rows whose fldKodDevice1 equals fexp, sorted
    ''' by type then model name, and for each row creates an MDev node. It then calls itself with
    ''' that row's fldKodDevice so the node's children are added first, and finally attaches the
    ''' node to t, or to trv3 when t is Nothing. Example: D1 with parent 'xxx' and D2 with parent
    ''' 'D1' yield root D1 holding child D2.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String)
        Dim drs() As DataRow
        Dim srt As String
        Dim nTr(1500) As Byte

        ' fexp is trimmed, so parent codes padded with trailing spaces still match.
        srt = "fldKodDevice1 = '" + Trim(fexp) + "'"
        Dim ord As String = "fldNameType, fldNameModel"
        drs = ds.Tables("tblDevice").Select(srt, ord, System.Data.DataViewRowState.CurrentRows)
        If drs.Length > 0 Then
            Dim tDev As MDev
            For Each dr In drs
                tDev = New MDev
                tDev.SetString(dr)
                ' Each device node gets its own model icon appended to iml1, and its image index
                ' is the new last position.
                iml1.Images.Add(Image.FromStream(New MemoryStream(CType(dr("fldIcoModel"), Byte()))))
                tDev.ImageIndex = iml1.Images.Count - 1
                tDev.SelectedImageIndex = iml1.Images.Count - 1
                add_compl(tDev, dr("fldKodDevice"))
                If t Is Nothing Then
                    trv3.Nodes.Add(tDev)
                Else
                    t.Nodes.Add(tDev)
                End If
            Next
        End If
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        trv2.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        trv2.CollapseAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv3.ExpandAll()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv3.CollapseAll()
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Searches the employee tree using the text in TextBoxName, with CheckBox1 passed as the
        ' search option.
        seek_InTrv(TextBoxName, trv2, CheckBox1)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Same search applied to the device tree, using TextBox1 and CheckBox2.
        seek_InTrv(TextBox1, trv3, CheckBox2)
    End Sub
End Class
