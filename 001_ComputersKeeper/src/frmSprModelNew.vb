' Maintains a two-level tree of device types and their models, loaded from tblSprType and
' tblSprModel over either an OleDb or a SqlClient connection chosen by TypeOfVersion, and lets the
' user view, add, edit, re-icon and delete entries. The constructor fills one shared DataSet,
' builds Tout nodes for types with their models as children, and fills the manufacturer and unit
' combos together with parallel code arrays. Each later action clears that DataSet and re-reads
' only the row of the selected node, so Tables(0) or tblSprModel hold just that row when it is
' edited or written back through update_table. Node icons live in one ImageList; each new node
' appends an image and takes the last index. When enable_Model is set the form also serves as a
' picker that writes the chosen type and model into shared variables and closes.
Partial Public Class frmSprModelNew
    Inherits parent
    ''' <summary>
    ''' Running position used while filling the combos and their parallel code arrays in init_comp.
    ''' </summary>
    Dim intInd As Integer
    Dim sx As String
    Dim filterExp As String
    Dim sortExp As String
    ''' <summary>
    ''' Model rows of one type, selected in memory while the tree is built.
    ''' </summary>
    Dim drarray() As DataRow
    ''' <summary>
    ''' Set in init_comp when a model whose code equals strKodModel is found, so that node gets
    ''' preselected.
    ''' </summary>
    Dim f As Boolean = False
    ''' <summary>
    ''' Node under the mouse at the last MouseDown; MenuItem1_Click reselects it before reading the
    ''' choice.
    ''' </summary>
    Dim mySelectedNode As TreeNode
    ''' <summary>
    ''' Tree node that stands for either a type or a model. The string "xxx" in KodType or kodModel
    ''' means that code is unset, so the one that is set tells each handler whether it works on
    ''' tblSprType or tblSprModel.
    ''' </summary>
    Public Class Tout
        Inherits TreeNode
        Public KodType As String = "xxx"
        Public kodModel As String = "xxx"
        Public sName As String = ""
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Takes the display name from fldNameType for a type node or fldNameModel for a model
        ''' node; if both codes were set, the model name would win because it is assigned last. The
        ''' row passed in is the one just read or written, so the node text follows the stored name.
        ''' </summary>
        Public Sub setName(ByRef dr As DataRow)
            If KodType <> "xxx" Then : sName = loadText(dr, "fldNameType") : End If
            If kodModel <> "xxx" Then : sName = loadText(dr, "fldNameModel") : End If
            showName()
        End Sub
        Public Sub showName()
            Me.Text = sName
        End Sub
    End Class
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "В базе есть устройства этого типа," + Chr(13) + "удалите сначала их."
    Dim s4 As String = "Тип содержит модели, удалите сначала все модели."
    Dim s5 As String = "Выберите конкретную модель."
    Dim s6 As String = "Вы не выбрали тип устройства."
    Dim s7 As String = "В базе есть такие модели, удалите сначала их."
    Dim s8 As String = "Вы не выбрали модель."
    Dim s9 As String = "Внимание ..."
    Dim s10 As String = "Вы действительно хотите удалить запись."
    ''' <summary>
    ''' Single DataSet shared by all handlers. The type table is filled first, so it is Tables(0) in
    ''' both variants: the OleDb fill gives it the default table name, the SqlClient fill names it
    ''' tblSprType, and reads reach it by index 0 so both work.
    ''' </summary>
    Dim ds As New DataSet()
    Dim fff1 As Boolean
    Dim fff2 As Boolean
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLSprType As SqlClient.SqlDataAdapter
    Dim sdaSQLSprModel As SqlClient.SqlDataAdapter
    Dim sdaSQLSprCorp As SqlClient.SqlDataAdapter
    Dim cb1 As SqlClient.SqlCommandBuilder
    Dim cb2 As SqlClient.SqlCommandBuilder
    Dim cb3 As SqlClient.SqlCommandBuilder
    Dim c As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    Dim da1 As OleDb.OleDbDataAdapter
    Dim da2 As OleDb.OleDbDataAdapter
    Dim da3 As OleDb.OleDbDataAdapter
    Dim cm As OleDb.OleDbCommandBuilder
    Dim cm1 As OleDb.OleDbCommandBuilder
    Dim cm2 As OleDb.OleDbCommandBuilder
    Dim cm3 As OleDb.OleDbCommandBuilder
    Dim cSQL As SqlClient.SqlConnection
    Dim daSQL As SqlClient.SqlDataAdapter
    Dim daSQL1 As SqlClient.SqlDataAdapter
    Dim daSQL2 As SqlClient.SqlDataAdapter
    Dim daSQL3 As SqlClient.SqlDataAdapter
    Dim cmSQL As SqlClient.SqlCommandBuilder
    Dim cmSQL1 As SqlClient.SqlCommandBuilder
    Dim cmSQL2 As SqlClient.SqlCommandBuilder
    Dim cmSQL3 As SqlClient.SqlCommandBuilder
    Dim dr As DataRow
    Dim dr1 As DataRow
    Dim SMe As String = "Картотека моделей устройств"
    Dim s12 As String = " ( выбор - правой кнопкой мыши )"
    Dim iml1 As ImageList
    ''' <summary>
    ''' Code of the manufacturer shown at the same index in cmbCorp; holds up to 200001 codes, and
    ''' unfilled slots stay Nothing, which set_index uses as its end marker.
    ''' </summary>
    Dim arrCorp(200000) As String
    ''' <summary>
    ''' Same layout as arrCorp, paired with cmbEdizm.
    ''' </summary>
    Dim arrEdizm(200000) As String
    ''' <summary>
    ''' Access flags from GlobAccess for tblSprType; as used here, element 0 gates showing, 1
    ''' deleting, 2 adding, and 3 saving and changing the icon.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    ''' <summary>
    ''' Same flags for tblSprModel; element 0 also gates btnShow.
    ''' </summary>
    Dim ArrGlF2(3) As Boolean
    ''' <summary>
    ''' Model node to preselect when the form is opened in selection mode.
    ''' </summary>
    Dim selNode As Tout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Loads all data and builds the tree before the form is shown, so handlers can rely on the
        ' adapters and code arrays existing.
        init_comp()
    End Sub

    Private Sub init_comp()
        iml1 = New ImageList
        trvType.ImageList = iml1
        txtNameType.Text = EmptyString : txtNameModel.Text = EmptyString : txtNote.Text = EmptyString : txtNoteModel.Text = EmptyString : txtNFile.Text = EmptyString : txtCapacity.Text = 0
        ' RefrTxt runs whenever one of these text boxes loses focus.
        AddHandler txtNameType.Leave, AddressOf RefrTxt : AddHandler txtNameModel.Leave, AddressOf RefrTxt : AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtNoteModel.Leave, AddressOf RefrTxt : AddHandler txtNFile.Leave, AddressOf RefrTxt
        Dim str_wh As String = ""
        Dim str_whOle As String = ""
        ' Users outside the admin group without PEnableShow see only rows whose fldUser is their
        ' own. OleDb needs the positional ? marker and SqlClient the named @fldUser, so both texts
        ' are kept; a UsName of Nothing is sent as an empty string.
        If NameGr <> Str_Name_Adm And Not PEnableShow Then : str_wh = " where fldUser=@fldUser " : str_whOle = " where fldUser=? " : End If
        ' Version "0" uses OleDb with S_Con, version "1" SqlClient with S_Con1; every later
        ' handler repeats this split and uses the matching adapter set.
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            da = New OleDb.OleDbDataAdapter("select * from tblSprType " + str_whOle + " order by fldNameType", c)
            If str_whOle <> "" Then : da.SelectCommand.Parameters.AddWithValue("@fldUser", If(UsName, "")) : End If
            ' The command builder supplies the insert, update and delete commands that
            ' update_table relies on later.
            cm = New OleDb.OleDbCommandBuilder(da)
            ' Filled without a table name, so this table becomes Tables(0) under the default name.
            da.Fill(ds)
            da1 = New OleDb.OleDbDataAdapter("select * from tblSprModel " + str_whOle + " order by fldNameModel", c)
            If str_whOle <> "" Then : da1.SelectCommand.Parameters.AddWithValue("@fldUser", If(UsName, "")) : End If
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprModel")
            da2 = New OleDb.OleDbDataAdapter("select * from tblSprCorp order by fldName", c)
            cm2 = New OleDb.OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprCorp")
            da3 = New OleDb.OleDbDataAdapter("select * from tblEdizm order by fldName", c)
            cm3 = New OleDb.OleDbCommandBuilder(da3)
            da3.Fill(ds, "tblEdizm")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblSprType " + str_wh + " order by fldNameType", cSQL)
            If str_wh <> "" Then : daSQL.SelectCommand.Parameters.AddWithValue("@fldUser", If(UsName, "")) : End If
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprType")
            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblSprModel " + str_wh + " order by fldNameModel", cSQL)
            If str_wh <> "" Then : daSQL1.SelectCommand.Parameters.AddWithValue("@fldUser", If(UsName, "")) : End If
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprModel")
            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblSprCorp order by fldName ", cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprCorp")
            daSQL3 = New SqlClient.SqlDataAdapter("select * from tblEdizm order by fldName", cSQL)
            cmSQL3 = New SqlClient.SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds, "tblEdizm")
        End If
        intInd = 0
        ' Each combo item and its code are added at the same position, so SelectedIndex doubles as
        ' an index into arrCorp. With no rows the combo is disabled and SelectedIndex stays -1,
        ' which later code maps to "xxx".
        If ds.Tables("tblSprCorp").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblSprCorp").Rows
                cmbCorp.Items.Add(dr("fldName"))
                arrCorp(intInd) = dr("fldKodCorp")
                intInd += 1
            Next
            cmbCorp.SelectedIndex = 0
        Else
            cmbCorp.Enabled = False
        End If
        intInd = 0
        If ds.Tables("tblEdizm").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblEdizm").Rows
                cmbEdizm.Items.Add(dr("fldName"))
                arrEdizm(intInd) = dr("fldKodEdizm")
                intInd += 1
            Next
            cmbEdizm.SelectedIndex = 0
        Else
            cmbEdizm.Enabled = False
        End If

        ' In selection mode the pick item is shown and the caption tells the user to choose with
        ' the right mouse button.
        If enable_Model Then
            MenuItem1.Visible = True
            Me.Text = SMe + s12
        Else
            MenuItem1.Visible = False
            Me.Text = SMe + " ( для добавления записи используйте контекстное меню )"
        End If
        ' Without show rights on types no nodes are built at all; without them on models, type
        ' nodes appear with no children.
        ArrGlF1 = GlobAccess("tblSprType") : ArrGlF2 = GlobAccess("tblSprModel")
        Dim otypes As Tout
        Dim omodels As Tout
        If ArrGlF1(0) Then
            For Each dr In ds.Tables(0).Rows
                otypes = New Tout
                otypes.KodType = dr("fldKodType")
                otypes.setName(dr)
                ' The stored icon bytes are decoded into an image; each node gets its own
                ' ImageList entry, so its index is Count - 1 right after the Add.
                iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoType"), Byte()))))
                otypes.ImageIndex = iml1.Images.Count - 1 : otypes.SelectedImageIndex = iml1.Images.Count - 1
                ' Builds the in-memory filter, e.g. type code T1 gives fldKodType = 'T1', and
                ' picks that type's models sorted by name from the already loaded model table.
                filterExp = "fldKodType = '" + dr("fldKodType") + "'" : sortExp = "fldNameModel"
                drarray = ds.Tables("tblSprModel").Select(filterExp, sortExp, DataViewRowState.CurrentRows)
                If ArrGlF2(0) Then
                    For Each dr1 In drarray
                        omodels = New Tout
                        omodels.kodModel = dr1("fldKodModel")
                        omodels.setName(dr1)
                        iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                        omodels.ImageIndex = iml1.Images.Count - 1
                        omodels.SelectedImageIndex = iml1.Images.Count - 1
                        ' In selection mode the model whose code equals strKodModel is remembered
                        ' for preselection.
                        If enable_Model And omodels.kodModel = strKodModel Then : f = True : selNode = omodels : End If
                        otypes.Nodes.Add(omodels)
                    Next
                End If
                trvType.Nodes.Add(otypes)
            Next
        End If

        ' Reset here; btnImg1_Click applies an icon only when this flag is true after frmIcon
        ' closes.
        enable_select = False
        If trvType.GetNodeCount(False) > 0 Then : trvType.Select() : End If
        ' Setting SelectedNode raises AfterSelect, which loads the preselected model into the edit
        ' pages.
        If enable_Model And f Then : trvType.SelectedNode = selNode : trvType.Select() : End If
    End Sub
    ''' <summary>
    ''' Selects the node under the cursor on any mouse button, so the context menu and MenuItem1 act
    ''' on the node that was clicked rather than the one selected before. A click on empty space
    ''' leaves the selection as it was but sets mySelectedNode to Nothing.
    ''' </summary>
    Private Sub trvType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvType.MouseDown
        mySelectedNode = trvType.GetNodeAt(e.X, e.Y)
        If (Not (mySelectedNode Is Nothing)) Then : trvType.SelectedNode = mySelectedNode : trvType.Select() : End If
    End Sub
    ''' <summary>
    ''' Selects the combo item whose code in m_s equals kod. The scan compares from position 1
    ''' upward and stops at the first Nothing slot, falling back to item 0. Example: m_s = A, B, C,
    ''' Nothing; kod B matches at 1, while kod A runs past 1 and 2, meets Nothing at 3 and ends at
    ''' item 0, which is A's position anyway.
    ''' </summary>
    Private Sub set_index(ByVal m_s As String(), ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        While Not m_s(i) Is Nothing And i <= m_s.Length - 1
            i += 1
            If m_s(i) = kod Then : cmb.SelectedIndex = i : Exit Sub : End If
        End While
        cmb.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Picker action: accepts only a model node, one with a parent type, copies the type's and the
    ''' model's codes and trimmed texts into the shared str variables, sets enable_SelectModel and
    ''' closes the form; a type node or no node shows the "no model chosen" message.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        trvType.SelectedNode = mySelectedNode : trvType.Select()
        If Not trvType.SelectedNode Is Nothing Then
            If Not (trvType.SelectedNode.Parent Is Nothing) Then
                Dim s As Tout = trvType.SelectedNode.Parent
                enable_SelectModel = True : strTextType = Trim(s.Text) : strKodType = s.KodType
                s = trvType.SelectedNode
                strTextModel = Trim(s.Text) : strKodModel = s.kodModel : Me.Close()
            Else : err()
            End If
        Else : err()
        End If
    End Sub
    Private Sub err()
        MsgBox(s8, MsgBoxStyle.Exclamation, s2) ' Вы не выбрали модель.
    End Sub
    ''' <summary>
    ''' Capacity is later stored from this text into fldCapacity, so it is checked with test_int
    ''' when focus leaves the box.
    ''' </summary>
    Private Sub txtCapacity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapacity.Leave
        test_int(txtCapacity)
    End Sub
    ''' <summary>
    ''' Refreshes the edit pages from the database each time the selection changes. The node's row
    ''' is re-read by its code, so changes by other users appear; if the row is gone, a message is
    ''' shown and the node is removed from the tree. Button visibility follows the GlobAccess flags,
    ''' and enabling also depends on who owns the row.
    ''' </summary>
    Private Sub trvType_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvType.AfterSelect
        Dim s As Tout
        Dim strError As String = ""
        If Not trvType.SelectedNode Is Nothing Then
            s = trvType.SelectedNode
            ' Empties every table so Rows(0) below is the row just fetched; the combo lists were
            ' filled earlier and keep their items.
            Try : ds.Clear() : Catch ex As System.Exception : End Try
            setPage(s) ' Настраиваем страницы
            If s.KodType <> "xxx" Then
                btnAddModel.Visible = ArrGlF1(2) : btnDelModel.Visible = ArrGlF1(1)
                btnSaveModel.Visible = ArrGlF1(3) : btnImg1.Visible = ArrGlF1(3)
                If TypeOfVersion = "0" Then
                    ' Reuses the shared adapter with a one-row query; its previous text and
                    ' parameters are replaced each time.
                    da.SelectCommand.CommandText = "select * from tblSprType where fldKodType=? "
                    da.SelectCommand.Parameters.Clear() : da.SelectCommand.Parameters.AddWithValue("@fldKodType", s.KodType)
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprType where fldKodType=@fldKodType "
                    daSQL.SelectCommand.Parameters.Clear() : daSQL.SelectCommand.Parameters.AddWithValue("@fldKodType", s.KodType)
                    daSQL.Fill(ds, "tblSprType")
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    txtNameType.Text = loadText(dr, "fldNameType")
                    txtNote.Text = loadText(dr, "fldNote")
                    tUser.Text = loadText(dr, "fldUser")
                    tChange.Text = loadText(dr, "fldChange")
                    tOperator.Text = loadText(dr, "fldOperator")
                    ' Outside the admin group, a row owned by another user (fldUser compared
                    ' case-insensitively after trimming) can be saved or re-iconed only with
                    ' PEnableMod and deleted only with PEnableDele; for own rows or admins the
                    ' GlobAccess flags alone decide.
                    If NameGr <> Str_Name_Adm And Not loadText(dr, "fldUser").ToString.ToUpper.Trim = If(UsName, "").ToUpper.Trim Then
                        If Not PEnableMod Then
                            btnSaveModel.Enabled = False : btnImg1.Enabled = False
                        Else
                            btnSaveModel.Enabled = ArrGlF1(3) : btnImg1.Enabled = ArrGlF1(3)
                        End If
                        If Not PEnableDele Then
                            btnDelModel.Enabled = False
                        Else
                            btnDelModel.Enabled = ArrGlF1(1)
                        End If
                    Else
                        btnSaveModel.Enabled = ArrGlF1(3) : btnImg1.Enabled = ArrGlF1(3) : btnDelModel.Enabled = ArrGlF1(1)
                    End If
                Else ' Тип не найден
                    btnSaveModel.Enabled = ArrGlF1(3) : btnImg1.Enabled = ArrGlF1(3) : btnDelModel.Enabled = ArrGlF1(1)
                    MsgBox("Тип не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    ' The handler exits right away because the node is no longer in the tree.
                    s.Remove() : Exit Sub
                End If
            End If

            ' Model branch: same refresh pattern against tblSprModel, with the model flags in
            ' ArrGlF2.
            If s.kodModel <> "xxx" Then
                btnAddModel.Visible = ArrGlF2(2) : btnDelModel.Visible = ArrGlF2(1)
                btnSaveModel.Visible = ArrGlF2(3) : btnImg1.Visible = ArrGlF2(3) : btnOpen.Visible = ArrGlF2(3) : btnNo.Visible = ArrGlF2(3)
                btnShow.Visible = ArrGlF2(0)
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=? "
                    da1.SelectCommand.Parameters.Clear() : da1.SelectCommand.Parameters.AddWithValue("@fldKodModel", s.kodModel)
                    da1.Fill(ds, "tblSprModel")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=@fldKodModel "
                    daSQL1.SelectCommand.Parameters.Clear() : daSQL1.SelectCommand.Parameters.AddWithValue("@fldKodModel", s.kodModel)
                    daSQL1.Fill(ds, "tblSprModel")
                End If
                If ds.Tables("tblSprModel").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprModel").Rows(0)
                    txtNameModel.Text = loadText(dr, "fldNameModel")
                    txtNoteModel.Text = loadText(dr, "fldNote")
                    ' fldCapacity is assigned without loadText, so it relies on a non-null value
                    ' converting to text.
                    txtCapacity.Text = dr("fldCapacity")
                    txtNFile.Text = loadText(dr, "fldNFile")
                    ' Positions the combos on the stored manufacturer and unit codes via their
                    ' parallel arrays.
                    set_index(arrCorp, dr("fldKodCorp"), cmbCorp)
                    set_index(arrEdizm, dr("fldKodEdizm"), cmbEdizm)
                    tUser.Text = loadText(dr, "fldUser")
                    tChange.Text = loadText(dr, "fldChange")
                    tOperator.Text = loadText(dr, "fldOperator")
                    If NameGr <> Str_Name_Adm And Not loadText(dr, "fldUser").ToString.ToUpper.Trim = If(UsName, "").ToUpper.Trim Then
                        If Not PEnableMod Then
                            btnSaveModel.Enabled = False : btnImg1.Enabled = False
                        Else
                            btnSaveModel.Enabled = ArrGlF2(3) : btnImg1.Enabled = ArrGlF2(3)
                        End If
                        If Not PEnableDele Then
                            btnDelModel.Enabled = False
                        Else
                            btnDelModel.Enabled = ArrGlF2(1)
                        End If
                    Else
                        btnSaveModel.Enabled = ArrGlF2(3) : btnImg1.Enabled = ArrGlF2(3) : btnDelModel.Enabled = ArrGlF2(1)
                    End If
                Else ' Модель не найдена
                    btnSaveModel.Enabled = ArrGlF2(3) : btnImg1.Enabled = ArrGlF2(3) : btnDelModel.Enabled = ArrGlF2(1)
                    MsgBox("Модель не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    s.Remove() : Exit Sub
                End If
            End If
        Else ' Если нет тов.знач.и тип.мод.в дереве
            ' With no node selected the type flags decide the buttons.
            btnSaveModel.Enabled = ArrGlF1(3) : btnImg1.Enabled = ArrGlF1(3) : btnDelModel.Enabled = ArrGlF1(1)
        End If
    End Sub
    ''' <summary>
    ''' Shows only the tab page that matches the node kind; the control is hidden while its pages
    ''' are cleared and re-added and shown again afterwards.
    ''' </summary>
    Private Sub setPage(ByRef t As Tout)
        TabControl1.Hide() ' Отключение видимости элементов в tabcontrol1(1 и 2)
        TabControl1.TabPages.Clear()
        If t.KodType <> "xxx" Then : TabControl1.TabPages.Add(TabPage1) : End If
        If t.kodModel <> "xxx" Then : TabControl1.TabPages.Add(TabPage2) : End If
        TabControl1.Show()
    End Sub
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' open_NfileDO gets the file-name box and the ImageDevices folder.
        open_NfileDO(txtNFile, ImageDevices)
    End Sub
    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        txtNFile.Text = EmptyString
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' txtNFile holds a name relative to ImageDevices; this local f hides the form's Boolean
        ' field of the same name.
        Dim f As String = IO.Path.Combine(ImageDevices, txtNFile.Text.Trim)
        If System.IO.File.Exists(f) = True Then
            ' frmPict gets the path through the shared ShowPicture, which is cleared after the
            ' dialog; errors while showing are ignored.
            Try : ShowPicture = f
                Dim p As frmPict = New frmPict() : p.ShowDialog(Me) : ShowPicture = ""
            Catch ex As Exception
            End Try
        Else : MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
    ' Procedures for updating
    Private Sub btnSaveModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveModel.Click
        ' Writes the edit fields back to the selected node's row after confirmation. The row is
        ' re-read first so the update works on current data; a missing row removes the node
        ' instead.
        If trvType.SelectedNode Is Nothing Then : Exit Sub : End If
        If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
            Dim sss As Tout = trvType.SelectedNode
            Try : ds.Clear() : Catch ex As System.Exception : End Try
            If sss.KodType <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblSprType where fldKodType=? "
                    da.SelectCommand.Parameters.Clear() : da.SelectCommand.Parameters.AddWithValue("@fldKodType", sss.KodType)
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprType where fldKodType=@fldKodType "
                    daSQL.SelectCommand.Parameters.Clear() : daSQL.SelectCommand.Parameters.AddWithValue("@fldKodType", sss.KodType)
                    daSQL.Fill(ds, "tblSprType")
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    ' Only name and note are taken from the form for a type.
                    dr("fldNameType") = txtNameType.Text : dr("fldNote") = txtNote.Text
                    ' The OleDb call passes an extra Boolean, False for types and True for models;
                    ' the SqlClient call has no such argument.
                    If TypeOfVersion = "0" Then : update_table(ds, da, "tblSprType", "fldKodType", dr, False, 1) : End If
                    If TypeOfVersion = "1" Then : update_table(ds, daSQL, "tblSprType", "fldKodType", dr, 1) : End If
                    ' Node text and the audit labels are read back from the row after
                    ' update_table, so they show the stored name, user, change and operator
                    ' values.
                    sss.setName(dr) : tUser.Text = dr("fldUser") : tChange.Text = dr("fldChange") : tOperator.Text = dr("fldOperator")
                Else ' Тип не найден
                    MsgBox("Тип не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    sss.Remove() : Exit Sub
                End If
            End If

            If sss.kodModel <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=? "
                    da1.SelectCommand.Parameters.Clear() : da1.SelectCommand.Parameters.AddWithValue("@fldKodModel", sss.kodModel)
                    da1.Fill(ds, "tblSprModel")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=@fldKodModel "
                    daSQL1.SelectCommand.Parameters.Clear() : daSQL1.SelectCommand.Parameters.AddWithValue("@fldKodModel", sss.kodModel)
                    daSQL1.Fill(ds, "tblSprModel")
                End If
                If ds.Tables("tblSprModel").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprModel").Rows(0)
                    dr("fldNameModel") = txtNameModel.Text : dr("fldNote") = txtNoteModel.Text : dr("fldNFile") = txtNFile.Text : dr("fldCapacity") = txtCapacity.Text
                    ' A disabled combo has SelectedIndex -1, and then the stored code is left as
                    ' it was.
                    If cmbCorp.SelectedIndex >= 0 Then : dr("fldKodCorp") = arrCorp(cmbCorp.SelectedIndex) : End If
                    If cmbEdizm.SelectedIndex >= 0 Then : dr("fldKodEdizm") = arrEdizm(cmbEdizm.SelectedIndex) : End If
                    If TypeOfVersion = "0" Then : update_table(ds, da1, "tblSprModel", "fldKodModel", dr, True, 1) : End If
                    If TypeOfVersion = "1" Then : update_table(ds, daSQL1, "tblSprModel", "fldKodModel", dr, 1) : End If
                    sss.setName(dr) : tUser.Text = dr("fldUser") : tChange.Text = dr("fldChange") : tOperator.Text = dr("fldOperator")
                Else ' Модель не найдена
                    MsgBox("Модель не найдена, возможно, она была удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    sss.Remove() : Exit Sub
                End If
            End If
            trvType.Select()
        End If
    End Sub
    ''' <summary>
    ''' Adds a new entry of the same kind as the selected node, filled from the current edit fields:
    ''' a type node adds a new top-level type, a model node adds a sibling model under the same
    ''' type.
    ''' </summary>
    Private Sub btnAddModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddModel.Click
        Dim ssttrr As String
        Dim dr1 As DataRow
        If trvType.SelectedNode Is Nothing Then : Exit Sub : End If
        Dim s As Tout = trvType.SelectedNode
        Dim sPred As Tout
        Dim sAdd As Tout
        ' Icon buffer of 1501 bytes; the temporary icon file must not be larger, since its whole
        ' length is read into this array, and the full array is what gets stored.
        Dim m_byte(1500) As Byte
        Try : ds.Clear() : Catch ex As System.Exception : End Try
        ' Add type
        If s.KodType <> "xxx" Then
            ' add_tmp receives the new row and its key column before the other fields are set.
            dr1 = ds.Tables(0).NewRow
            add_tmp(dr1, "fldKodType")
            dr1("fldNameType") = txtNameType.Text
            dr1("fldNote") = txtNote.Text
            dr1("fldCheck1") = False
            ' Add icon
            ssttrr = System.IO.Path.GetTempFileName()
            ' The picture box image is written to a temp file and read back to get its bytes for
            ' fldIcoType; the image itself is appended to the ImageList for the new node.
            pct1.Image.Save(ssttrr)
            Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            ss.Read(m_byte, 0, CInt(ss.Length))
            dr1("fldIcoType") = m_byte : ss.Close() : System.IO.File.Delete(ssttrr) : iml1.Images.Add(pct1.Image)

            ' The row is attached with add_Row1 and stored with update_table; the new node takes
            ' its code from dr1 afterwards.
            add_Row1(ds, dr1, 0, "fldKodType")
            If TypeOfVersion = "0" Then : update_table(ds, da, "tblSprType", "fldKodType", dr1, False, 1) : End If
            If TypeOfVersion = "1" Then : update_table(ds, daSQL, "tblSprType", "fldKodType", dr1, 1) : End If

            sPred = New Tout : sPred.KodType = dr1("fldKodType")
            sPred.setName(dr1) ' Add node
            sPred.ImageIndex = iml1.Images.Count - 1
            sPred.SelectedImageIndex = iml1.Images.Count - 1
            trvType.Nodes.Add(sPred) : trvType.SelectedNode = sPred
        End If
        ' Add model
        If s.kodModel <> "xxx" Then
            dr1 = ds.Tables("tblSprModel").NewRow()
            add_tmp(dr1, "fldKodModel")
            ' A model needs a parent type; a parentless node gets "xxx" as its type code.
            dr1("fldNameModel") = txtNameModel.Text ' Proverka na nal rodielskogo type
            If Not s.Parent Is Nothing Then
                sAdd = s.Parent : dr1("fldKodType") = sAdd.KodType
            Else : dr1("fldKodType") = "xxx"
            End If
            dr1("fldNote") = txtNoteModel.Text : dr1("fldNFile") = txtNFile.Text
            ' fldKodEdizm is first set to "xxx" and then overwritten; "xxx" remains only when a
            ' combo has no selection.
            dr1("fldKodEdizm") = "xxx" : dr1("fldKodCorp") = If(cmbCorp.SelectedIndex < 0, "xxx", arrCorp(cmbCorp.SelectedIndex)) : dr1("fldKodEdizm") = If(cmbEdizm.SelectedIndex < 0, "xxx", arrEdizm(cmbEdizm.SelectedIndex))
            dr1("fldCapacity") = 0 : dr1("fldKompl") = False : dr1("fldCheck1") = False
            ' Add icon
            ssttrr = System.IO.Path.GetTempFileName()
            ' A model's icon is copied from the selected model's ImageList entry, then decoded
            ' back from the stored bytes so tree and database hold the same image.
            If Not s.Parent Is Nothing Then : iml1.Images(s.ImageIndex).Save(ssttrr) : Else : pct1.Image.Save(ssttrr) : End If
            Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            ss.Read(m_byte, 0, CInt(ss.Length))
            dr1("fldIcoModel") = m_byte : ss.Close() : System.IO.File.Delete(ssttrr)
            iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr1("fldIcoModel"), Byte()))))

            add_Row(ds, dr1, "tblSprModel", "fldKodModel")
            If TypeOfVersion = "0" Then : update_table(ds, da1, "tblSprModel", "fldKodModel", dr1, True, 1) : End If
            If TypeOfVersion = "1" Then : update_table(ds, daSQL1, "tblSprModel", "fldKodModel", dr1, 1) : End If
            sPred = New Tout : sPred.kodModel = dr1("fldKodModel")
            sPred.setName(dr1) ' Add node
            sPred.ImageIndex = iml1.Images.Count - 1
            sPred.SelectedImageIndex = iml1.Images.Count - 1
            ' The node is attached only under an existing parent type.
            If Not s.Parent Is Nothing Then : s.Parent.Nodes.Add(sPred) : End If : trvType.SelectedNode = sPred
        End If
        trvType.Select()
    End Sub
    ''' <summary>
    ''' Replaces the icon of the selected type or model with one picked in frmIcon. frmIcon reports
    ''' through shared variables: enable_select tells whether anything was chosen, f_Name names a
    ''' chosen file, and selected_image holds the image when f_Name is empty.
    ''' </summary>
    Private Sub btnImg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImg1.Click
        Dim ssttrr As String = ""
        Dim m_byte(1500) As Byte
        Dim sInd As Integer
        Dim sPred As Tout
        If Not trvType.SelectedNode Is Nothing Then
            sPred = CType(trvType.SelectedNode, Tout)
            Try : ds.Clear() : Catch ex As System.Exception : End Try
            If sPred.KodType <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = "select * from tblSprType where fldKodType=? "
                    da.SelectCommand.Parameters.Clear() : da.SelectCommand.Parameters.AddWithValue("@fldKodType", sPred.KodType)
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = "select * from tblSprType where fldKodType=@fldKodType "
                    daSQL.SelectCommand.Parameters.Clear() : daSQL.SelectCommand.Parameters.AddWithValue("@fldKodType", sPred.KodType)
                    daSQL.Fill(ds, "tblSprType")
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)
                    Dim frm As New frmIcon : frm.ShowDialog(Me)
                    If enable_select Then
                        ' The new image replaces the ImageList entry in place, so the node keeps
                        ' its index.
                        sInd = sPred.ImageIndex
                        ' Without a file name the chosen image is saved to a temp file, which is
                        ' deleted afterwards; a named file is read directly and left on disk.
                        If f_Name = "" Then
                            ssttrr = System.IO.Path.GetTempFileName()
                            selected_image.Save(ssttrr)
                        Else : ssttrr = f_Name
                        End If
                        Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
                        Try
                            ' Here the buffer is sized to the file, e.g. a 2048-byte file gives
                            ' indices 0 to 2047, so any icon size fits.
                            ReDim m_byte(CInt(ss.Length) - 1)
                            ss.Read(m_byte, 0, CInt(ss.Length))
                        Catch
                            ' On a read error the stream is closed and only a temp file is deleted
                            ' before the exception is rethrown.
                            ss.Close() : If f_Name = "" Then : System.IO.File.Delete(ssttrr) : End If
                            Throw
                        End Try
                        dr("fldIcoType") = m_byte : ss.Close()
                        If TypeOfVersion = "0" Then : update_table(ds, da, "tblSprType", "fldKodType", dr, False, 1) : End If
                        If TypeOfVersion = "1" Then : update_table(ds, daSQL, "tblSprType", "fldKodType", dr, 1) : End If
                        ' The ImageList entry is rebuilt from the stored bytes, so the tree shows
                        ' what was saved.
                        iml1.Images(sInd) = Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoType"), Byte())))
                        If f_Name = "" Then : System.IO.File.Delete(ssttrr) : End If
                        tUser.Text = dr("fldUser") : tChange.Text = dr("fldChange") : tOperator.Text = dr("fldOperator")
                        ' Reselecting the node refreshes the edit pages and audit labels.
                        trvType.SelectedNode = sPred : trvType.Select()
                    End If
                Else
                    MsgBox("Тип товаров не найден, возможно, он был удален другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    sPred.Remove() : Exit Sub
                End If
            End If
            ' Model branch: same steps against tblSprModel and fldIcoModel.
            If sPred.kodModel <> "xxx" Then
                If TypeOfVersion = "0" Then
                    da1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=? "
                    da1.SelectCommand.Parameters.Clear() : da1.SelectCommand.Parameters.AddWithValue("@fldKodModel", sPred.kodModel)
                    da1.Fill(ds, "tblSprModel")
                End If
                If TypeOfVersion = "1" Then
                    daSQL1.SelectCommand.CommandText = "select * from tblSprModel where fldKodModel=@fldKodModel "
                    daSQL1.SelectCommand.Parameters.Clear() : daSQL1.SelectCommand.Parameters.AddWithValue("@fldKodModel", sPred.kodModel)
                    daSQL1.Fill(ds, "tblSprModel")
                End If
                If ds.Tables("tblSprModel").Rows.Count > 0 Then
                    dr = ds.Tables("tblSprModel").Rows(0)
                    Dim frm As New frmIcon : frm.ShowDialog(Me)
                    If enable_select Then
                        sInd = sPred.ImageIndex
                        If f_Name = "" Then
                            ssttrr = System.IO.Path.GetTempFileName()
                            selected_image.Save(ssttrr)
                        Else : ssttrr = f_Name
                        End If
                        Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
                        Try
                            ReDim m_byte(CInt(ss.Length) - 1)
                            ss.Read(m_byte, 0, CInt(ss.Length))
                        Catch
                            ss.Close() : If f_Name = "" Then : System.IO.File.Delete(ssttrr) : End If
                            Throw
                        End Try
                        dr("fldIcoModel") = m_byte : ss.Close()
                        If TypeOfVersion = "0" Then : update_table(ds, da1, "tblSprModel", "fldKodModel", dr, True, 1) : End If
                        If TypeOfVersion = "1" Then : update_table(ds, daSQL1, "tblSprModel", "fldKodModel", dr, 1) : End If
                        iml1.Images(sInd) = Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoModel"), Byte())))
                        If f_Name = "" Then : System.IO.File.Delete(ssttrr) : End If
                        tUser.Text = dr("fldUser") : tChange.Text = dr("fldChange") : tOperator.Text = dr("fldOperator")
                        trvType.SelectedNode = sPred : trvType.Select()
                    End If
                Else
                    MsgBox("Модель не найдена, возможно, она была удалена другим пользователем по сети.", MsgBoxStyle.Information, "Внимание ...")
                    sPred.Remove() : Exit Sub
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected type or model after confirmation, but only when nothing refers to it: a
    ''' type must have no models, and a model must not appear in any tblDevice row. The deletion is
    ''' logged with setMagazineDele before the delete command runs, and then the node is removed.
    ''' </summary>
    Private Sub btnDelModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelModel.Click
        If Not trvType.SelectedNode Is Nothing Then
            Dim sss As Tout = trvType.SelectedNode
            Dim s As String
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                ' Typed as Object so one late-bound variable can hold either an OleDb or a
                ' SqlClient command; its initial text is replaced before any execution, and prm is
                ' the matching parameter marker.
                Dim CmdSQL As Object = Nothing
                Dim prm As String = ""
                If TypeOfVersion = "0" Then : CmdSQL = New OleDb.OleDbCommand("select * from tblSprFrim where fldKodFirm='xxx' ", c) : prm = "?" : End If
                If TypeOfVersion = "1" Then : CmdSQL = New SqlClient.SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL) : prm = "@fldKod" : End If
                If sss.KodType <> "xxx" Then
                    CmdSQL.CommandText = "select * from tblSprModel where fldKodType=" + prm + " "
                    CmdSQL.Parameters.Clear() : CmdSQL.Parameters.AddWithValue("@fldKod", sss.KodType)
                    ' The connection is opened only if closed and stays open for the later
                    ' commands.
                    If CmdSQL.Connection.State = ConnectionState.Closed Then : CmdSQL.Connection.Open() : End If
                    ' ExecuteScalar gives the first column of the first matching row, or Nothing
                    ' when none match; VB treats Nothing as equal to "", so an empty result lets
                    ' the delete go ahead.
                    If Not CmdSQL.ExecuteScalar() = "" Then
                        s = "Запись не может быть удалена, т.к. в данном типе" + Chr(13) + "есть модели устройств. Удалите сначала их."
                        MsgBox(s, MsgBoxStyle.Information, "Внимание ...")
                        Exit Sub
                    Else : setMagazineDele("tblSprType", Nothing, sss.KodType)
                        ' The parameter added above is still in place and supplies the code for
                        ' the delete.
                        CmdSQL.CommandText = "delete from tblSprType where fldKodType=" + prm + " "
                        If CmdSQL.Connection.State = ConnectionState.Closed Then : CmdSQL.Connection.Open() : End If
                        CmdSQL.ExecuteNonQuery()
                        sss.Remove()
                    End If
                End If

                If sss.kodModel <> "xxx" Then
                    CmdSQL.CommandText = "select * from tblDevice where fldKodModel=" + prm + " "
                    CmdSQL.Parameters.Clear() : CmdSQL.Parameters.AddWithValue("@fldKod", sss.kodModel)
                    If CmdSQL.Connection.State = ConnectionState.Closed Then : CmdSQL.Connection.Open() : End If
                    If Not CmdSQL.ExecuteScalar() = "" Then
                        s = "Запись не может быть удалена, т.к. в картотеке устройств" + Chr(13) + "есть такие модели. Удалите сначала их."
                        MsgBox(s, MsgBoxStyle.Information, "Внимание ...") : Exit Sub
                    Else : setMagazineDele("tblSprModel", Nothing, sss.kodModel)
                        CmdSQL.CommandText = "delete from tblSprModel where fldKodModel=" + prm + " "
                        If CmdSQL.Connection.State = ConnectionState.Closed Then : CmdSQL.Connection.Open() : End If
                        CmdSQL.ExecuteNonQuery()
                        sss.Remove()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Context-menu action that adds an empty type with the picture box icon, stores it and selects
    ''' the new top-level node.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Try : ds.Clear() : Catch ex As System.Exception : End Try
        Dim drType As DataRow = ds.Tables(0).NewRow
        ' m_byte is 1501 bytes, so the saved icon must fit in it.
        add_tmp(drType, "fldKodType") : Dim m_byte(1500) As Byte
        drType("fldNameType") = EmptyString : drType("fldNote") = EmptyString : drType("fldCheck1") = False
        ' Add icon
        Dim ssttrr As String = System.IO.Path.GetTempFileName()
        pct1.Image.Save(ssttrr)
        Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ss.Read(m_byte, 0, CInt(ss.Length))
        drType("fldIcoType") = m_byte : ss.Close() : System.IO.File.Delete(ssttrr) : iml1.Images.Add(pct1.Image)

        add_Row1(ds, drType, 0, "fldKodType")
        If TypeOfVersion = "0" Then : update_table(ds, da, "tblSprType", "fldKodType", drType, False, 1) : End If
        If TypeOfVersion = "1" Then : update_table(ds, daSQL, "tblSprType", "fldKodType", drType, 1) : End If

        Dim sPred As New Tout
        sPred.KodType = drType("fldKodType")
        sPred.setName(drType)
        sPred.ImageIndex = iml1.Images.Count - 1
        sPred.SelectedImageIndex = iml1.Images.Count - 1
        trvType.Nodes.Add(sPred)
        ' Selecting the node lets AfterSelect load it into the edit page.
        trvType.SelectedNode = sPred
        trvType.Select()
    End Sub
    ''' <summary>
    ''' Adds an empty model under the selected type, or under the parent type of a selected model;
    ''' either way the new model starts with the type's icon and the current combo codes.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If trvType.SelectedNode Is Nothing Then : Exit Sub : End If
        Dim s As Tout = trvType.SelectedNode
        Dim sPred As Tout
        Try : ds.Clear() : Catch ex As System.Exception : End Try
        Dim dr As DataRow = ds.Tables("tblSprModel").NewRow()
        add_tmp(dr, "fldKodModel")
        Dim m_byte(1500) As Byte
        dr("fldNameModel") = EmptyString : dr("fldNote") = EmptyString : dr("fldNFile") = EmptyString
        dr("fldKodEdizm") = If(cmbEdizm.SelectedIndex < 0, "xxx", arrEdizm(cmbEdizm.SelectedIndex)) : dr("fldKodCorp") = If(cmbCorp.SelectedIndex < 0, "xxx", arrCorp(cmbCorp.SelectedIndex))
        dr("fldCapacity") = 0 : dr("fldKompl") = False : dr("fldCheck1") = False
        Dim sInd As Integer
        ' A model node's parent is taken as its type; sInd then points at the type's ImageList
        ' entry.
        If s.KodType <> "xxx" Then : dr("fldKodType") = s.KodType : sInd = s.ImageIndex : sPred = s
        Else : sPred = s.Parent : dr("fldKodType") = sPred.KodType : sInd = sPred.ImageIndex : End If

        Dim ssttrr As String = System.IO.Path.GetTempFileName()
        ' The type icon is saved to a temp file and its bytes become fldIcoModel.
        iml1.Images(sInd).Save(ssttrr)
        Dim ss As New System.IO.FileStream(ssttrr, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ss.Read(m_byte, 0, CInt(ss.Length)) : dr("fldIcoModel") = m_byte : ss.Close() : System.IO.File.Delete(ssttrr)
        iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))
        add_Row(ds, dr, "tblSprModel", "fldKodModel")
        If TypeOfVersion = "0" Then : update_table(ds, da1, "tblSprModel", "fldKodModel", dr, True, 1) : End If
        If TypeOfVersion = "1" Then : update_table(ds, daSQL1, "tblSprModel", "fldKodModel", dr, 1) : End If
        Dim sPred1 As New Tout
        sPred1.kodModel = dr("fldKodModel")
        sPred1.setName(dr)
        sPred1.ImageIndex = iml1.Images.Count - 1
        sPred1.SelectedImageIndex = iml1.Images.Count - 1
        sPred.Nodes.Add(sPred1)
        trvType.SelectedNode = sPred1
        trvType.Select()
    End Sub
    ''' <summary>
    ''' Adding a model needs a selected node; the pick item shows only in selection mode.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If trvType.SelectedNode Is Nothing Then : MenuItem3.Visible = False : Else : MenuItem3.Visible = True : End If
        If enable_Model Then : MenuItem1.Visible = True : Else : MenuItem1.Visible = False : End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trvType.ExpandAll()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trvType.CollapseAll()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        show_html(instr_fileSprDevice)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' ShowSprX receives the manufacturer table, its key and name columns, the combo and its
        ' parallel code array.
        ShowSprX("tblSprCorp", "fldKodCorp", "fldName", Me, cmbCorp, arrCorp)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowSprX("tblEdizm", "fldKodEdizm", "fldName", Me, cmbEdizm, arrEdizm)
    End Sub
End Class
