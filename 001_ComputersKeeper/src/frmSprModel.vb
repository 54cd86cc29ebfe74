' Maintains a two-level catalogue of device types and their models, shown as a tree whose root
' nodes are types and whose children are models, with detail tabs that edit the current type or
' model row through the form's BindingContext. init_comp loads the type, model and producer tables
' into Ds_SprModel1, builds one shared ImageList and the tree from the stored icon bytes, and can
' preselect the model whose code is in strKodModel. Switching tabs moves the binding positions to
' the rows matching the selected node. The add, delete, icon and leave handlers then act on those
' current positions and save through update_table. When enable_Model is set, a context menu hands
' the chosen model back through shared globals and closes the form, and the Closing handler saves
' both tables.
Imports System.IO
Imports System.Data.OleDb
Class frmSprModel

    ''' <summary>
    ''' Shared scratch state: intInd and intJnd are loop counters reused by several methods, and
    ''' btnImg_Click also borrows intInd as an image index. sx holds the last type name read, and
    ''' filterExp and sortExp build the per-type model query. i1 and j1 hold the tree position of
    ''' the model to preselect.
    ''' </summary>
    Private intInd As Integer, intJnd As Integer, i1 As Integer, j1 As Integer, sx As String, filterExp, sortExp As String
    Private drarray() As DataRow
    Private iml1 As ImageList

    ''' <summary>
    ''' Set while building the tree when a model node matches strKodModel; i1 and j1 are meaningful
    ''' only when it is True.
    ''' </summary>
    Private f As Boolean = False

    ''' <summary>
    ''' Producer codes parallel to cmbCorp's items: arrCorp(k) is the fldKodCorp of combo item k.
    ''' Slots after the last producer stay Nothing, which set_index uses as its end marker; indices
    ''' run from 0 to 2000.
    ''' </summary>
    Private arrCorp(2000) As String

    ''' <summary>
    ''' Captured in trvType_MouseDown so MenuItem1_Click acts on the node that was actually clicked.
    ''' </summary>
    Private mySelectedNode As TreeNode

    ''' <summary>
    ''' Message texts for the MsgBox calls; init_comp swaps in English texts when Lang is "2", and
    ''' s2 is used as every box title.
    ''' </summary>
    Private s1 As String = "Вы не выбрали тип устройства."
    Private s2 As String = "Ошибка ..."
    Private s3 As String = "В базе есть устройства этого типа," & vbCr & "удалите сначала их."
    Private s4 As String = "Тип содержит модели, удалите сначала все модели."
    Private s5 As String = "Выберите конкретную модель."
    Private s6 As String = "Вы не выбрали тип устройства."
    Private s7 As String = "В базе есть такие модели, удалите сначала их."
    Private s8 As String = "Вы не выбрали модель."


    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()
        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent because it uses the designer-created adapters and controls.
    ''' It localises texts, loads data, fills the producer combo and then builds the tree; when no
    ''' type exists it creates one through subAdd.
    ''' </summary>
    Public Sub init_comp()

        Dim bTrue As Boolean = True


        If Lang = "2" Then
            s1 = "You have not chosen a type of the device."
            s2 = "Mistake ..."
            s3 = "In base there are devices of this type," & vbCr & "remove at first them."
            s4 = "The type contains models, remove at first all models."
            s5 = "Choose concrete model."
            s6 = "You have not chosen a type of the device."
            s7 = "In base there are such models, remove at first them."
            s8 = "You have not chosen model."

            Me.Text = "List of models of devices (choice - right button of the mouse)"
            tpg1.Text = "Types and models"
            tpg2.Text = "Types is detailed"
            tpg3.Text = "Models is detailed"
            MenuItem1.Text = "To choose model"
            GroupBox1.Text = " Types "
            Label1.Text = "Name of a type"
            Label3.Text = "Note"
            GroupBox2.Text = " Models "
            Label7.Text = "Type"
            Label6.Text = "Name of model"
            Label8.Text = "Producers"
            Label4.Text = "Note"

            ToolTip1.SetToolTip(btnAddType, "Add type")
            ToolTip1.SetToolTip(btnDelType, "Delete type")
            ToolTip1.SetToolTip(btnImg, "Replace icon")
            ToolTip1.SetToolTip(btnOK, "OK")

            ToolTip1.SetToolTip(btnAddModel, "Add model")
            ToolTip1.SetToolTip(btnDelModel, "Delete model")
            ToolTip1.SetToolTip(btnImg1, "Replace icon")
            ToolTip1.SetToolTip(btnOK1, "OK")

        End If


        ' Clears any earlier rows, then fills the type, model and producer tables using the S_Con
        ' connection string.
        odc.ConnectionString = S_Con
        Ds_SprModel1.Clear()
        sdaSprType.Fill(Ds_SprModel1)
        sdaSprModel.Fill(Ds_SprModel1)
        sdaSprCorp.Fill(Ds_SprModel1)

        sdaSprCorp.Fill(Ds_SprModel1)

        ' Combo item k and arrCorp(k) are filled in the same step, so an index into one is an
        ' index into the other. With no producers the combo is disabled and keeps SelectedIndex
        ' -1, which the guards in updateModel and btnAddModel_Click test.
        If Ds_SprModel1.tblSprCorp.Count > 0 Then
            For intInd = 0 To Ds_SprModel1.tblSprCorp.Count - 1
                cmbCorp.Items.Add(Trim(Ds_SprModel1.tblSprCorp.Item(intInd).fldName))
                arrCorp(intInd) = Ds_SprModel1.tblSprCorp.Item(intInd).fldKodCorp
            Next
            cmbCorp.SelectedIndex = 0
        Else
            cmbCorp.Enabled = False
        End If

        ' The choose-model context menu is attached only when the form is opened for picking a
        ' model.
        If enable_Model = bTrue Then
            trvType.ContextMenu = ContextMenu1
        End If
        Dim nodeX, nodeY As TreeNode, myMemoryStream1, myMemoryStream2 As MemoryStream
        Dim byte_ico As Byte()
        ' One ImageList serves every node, and each node uses the index of the icon added just
        ' before it. For example, with type A having two models and type B one, A and its models
        ' get indices 0, 1 and 2, B gets 3 and B's model gets 4.
        iml1 = New ImageList

        trvType.ImageList = iml1

        For intInd = 1 To Ds_SprModel1.tblSprType.Count

            sx = Ds_SprModel1.tblSprType.Item(intInd - 1).fldNameType
            myMemoryStream1 = New MemoryStream(Ds_SprModel1.tblSprType.Item(intInd - 1).fldIcoType)
            iml1.Images.Add(Image.FromStream(myMemoryStream1))

            nodeX = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)
            nodeX.Tag = Ds_SprModel1.tblSprType.Item(intInd - 1).fldKodType

            filterExp = "fldKodType = '" & Ds_SprModel1.tblSprType.Item(intInd - 1).fldKodType & "'"
            sortExp = "fldNameModel"

            ' Models of the current type, sorted by name; the filter compares fldKodType as a
            ' quoted string.
            drarray = Ds_SprModel1.tblSprModel.Select(filterExp, sortExp, DataViewRowState.CurrentRows)

            For intJnd = 0 To drarray.Length - 1

                ReDim byte_ico(1500)
                byte_ico = CType(drarray(intJnd)("fldIcoModel"), Byte())
                myMemoryStream2 = New MemoryStream(byte_ico)
                iml1.Images.Add(Image.FromStream(myMemoryStream2))

                nodeY = New TreeNode(drarray(intJnd)("fldNameModel"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                nodeY.Tag = drarray(intJnd)("fldKodModel")
                '**************** 16.08.110
                If enable_Model = bTrue And nodeY.Tag = strKodModel Then
                    ' Remembers the type index and the model's index among the sorted rows. This
                    ' equals its index in nodeX.Nodes, because the nodes are added in that same
                    ' order.
                    i1 = intInd - 1
                    j1 = intJnd
                    f = True
                End If
                nodeX.Nodes.Add(nodeY)
                '****************

            Next intJnd

            trvType.Nodes.Add(nodeX)

        Next intInd

        ' A form with no types gets a new one at once, so the selection below has a node to pick.
        If trvType.GetNodeCount(False) < 1 Then subAdd()
        If trvType.GetNodeCount(False) >= 1 Then
            trvType.SelectedNode = trvType.Nodes.Item(0)
            trvType.Select()

        End If

        '********************* 16.08.110
        enable_select = False

        ' Replaces the default first-node selection with the remembered model when one matched
        ' strKodModel.
        If enable_Model = bTrue And f = bTrue Then

            trvType.SelectedNode = trvType.Nodes.Item(i1).Nodes(j1)
            trvType.Select()

        End If
        '*********************

    End Sub

    ''' <summary>
    ''' Each tab change realigns the bound rows with the tree: tab 1 positions the type row, and tab
    ''' 2 positions both the type and the model rows.
    ''' </summary>
    Private Sub tct1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tct1.SelectedIndexChanged
        Select Case tct1.SelectedIndex
            Case 0
                trvType.Select()
            Case 1
                subSprType()
            Case 2
                subsprmodel()
        End Select
    End Sub

    ''' <summary>
    ''' Takes the selected node's type code (its own Tag for a root, its parent's Tag for a model).
    ''' It then steps the tblSprType position forward row by row until the trimmed fldKodType
    ''' matches; if nothing matches, the position stays on the last row. Without a selection it
    ''' returns to the tree tab with a warning, or disables the type fields when the table is empty.
    ''' </summary>
    Private Sub subSprType()
        Dim sTypeDevice As String

        If Not trvType.SelectedNode Is Nothing Then

            If trvType.SelectedNode.Parent Is Nothing Then
                sTypeDevice = trvType.SelectedNode.Tag
            Else
                sTypeDevice = trvType.SelectedNode.Parent.Tag
            End If

            For intInd = 0 To Ds_SprModel1.tblSprType.Count - 1
                Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position = intInd
                If Trim(Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldKodType) = Trim(sTypeDevice) Then Exit For
            Next
            txtNameType.Enabled = True
            txtNote.Enabled = True
        Else
            If Ds_SprModel1.tblSprType.Count > 0 Then
                tct1.SelectedIndex = 0
                MsgBox(s1, MsgBoxStyle.Exclamation, s2)
            Else
                txtNameType.Enabled = False
                txtNote.Enabled = False
            End If
        End If
    End Sub


    Private Sub btnAddType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddType.Click

        subAdd()

    End Sub

    ''' <summary>
    ''' Creates a type row, keys it through add_tmp, stamps the operator, stores pct1's picture as
    ''' its icon, appends and selects a matching root node, then saves the row. A pending edit of
    ''' the selected root's name is first copied to its node text, so it is not lost when the
    ''' binding moves to the new row.
    ''' </summary>
    Private Sub subAdd()
        If Not trvType.SelectedNode Is Nothing Then
            If trvType.SelectedNode.Parent Is Nothing Then
                If txtNameType.Modified = True Or txtNote.Modified = True Then
                    trvType.SelectedNode.Text = txtNameType.Text
                End If
            End If
        End If

        ' AddNew followed by EndCurrentEdit commits the empty row at once, so Position points at
        ' it for the assignments below.
        Me.BindingContext.Item(Ds_SprModel1, "tblSprType").AddNew()
        Me.BindingContext.Item(Ds_SprModel1, "tblSprType").EndCurrentEdit()

        add_tmp(Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position), "fldKodType")
        Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldOperator = user_fio
        Dim tmp_fn As String
        ' The picture is written to a temporary file and read back to get its bytes; the file is
        ' deleted after reading.
        tmp_fn = System.IO.Path.GetTempFileName
        pct1.Image.Save(tmp_fn)

        Dim fs1 As System.IO.FileStream
        Dim byte_ico As Byte()

        ' The stored value is at least 1501 bytes, with zeros after the file content. A file longer
        ' than 1501 bytes is stored at its own length.
        fs1 = New System.IO.FileStream(tmp_fn, IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ReDim byte_ico(Math.Max(1500, CInt(fs1.Length) - 1))
        fs1.Read(byte_ico, 0, fs1.Length)
        Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldIcoType = byte_ico
        fs1.Close()
        System.IO.File.Delete(tmp_fn)

        ' The node image is decoded from the stored bytes, so the tree shows exactly what was
        ' saved to the row.
        Dim myMemoryStream1 As MemoryStream = New MemoryStream(Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldIcoType)
        iml1.Images.Add(Image.FromStream(myMemoryStream1))

        Dim nodeX As TreeNode

        nodeX = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)
        nodeX.Text = Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldNameType
        nodeX.Tag = Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldKodType

        trvType.Nodes.Add(nodeX)
        ' The new root is the last one, so the index count minus one selects it.
        trvType.SelectedNode = trvType.Nodes.Item(trvType.GetNodeCount(False) - 1)

        Me.BindingContext.Item(Ds_SprModel1, "tblSprType").EndCurrentEdit()

        update_table(Ds_SprModel1, sdaSprType, "tblSprType", "fldKodType", Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position))
    End Sub

#Region "Type"

    ''' <summary>
    ''' Only a root without models can be removed, and only if scDeviceType returns no value for its
    ''' code. The row deleted is the one at the current tblSprType position, so that position must
    ''' already match the selected node.
    ''' </summary>
    Private Sub btnDelType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelType.Click
        If Not trvType.SelectedNode Is Nothing Then
            If trvType.SelectedNode.Parent Is Nothing And trvType.SelectedNode.GetNodeCount(False) < 1 Then
                '************************************** проверка на наличие устройств этого типа 16.08.110

                scDeviceType.Parameters("fldKodType").Value = trvType.SelectedNode.Tag
                ' The command's connection is opened on demand and is not closed here.
                If scDeviceType.Connection.State = ConnectionState.Closed Then scDeviceType.Connection.Open()

                If scDeviceType.ExecuteScalar Is Nothing Then
                    Ds_SprModel1.tblSprType(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).Delete()
                    Me.BindingContext.Item(Ds_SprModel1, "tblSprType").EndCurrentEdit()
                    ' The deletion is saved before the node is removed, so if the save throws, the
                    ' node stays in the tree.
                    updateType()
                    trvType.SelectedNode.Remove()
                Else
                    MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                End If
                '**************************************
            Else
                MsgBox(s4, MsgBoxStyle.Exclamation, s2)
            End If
        End If
    End Sub
#End Region

#Region "Model"
    ''' <summary>
    ''' Aligns the type row first, then acts on the selection. A type that has models sends the user
    ''' back to the tree, and an empty type disables the model fields. A model node moves the
    ''' tblSprModel position to the row whose type and model codes both match, then shows that row's
    ''' producer in cmbCorp.
    ''' </summary>
    Private Sub subsprmodel()

        Dim sTypeDevice, sModelDevice As String

        subSprType()

        If Not trvType.SelectedNode Is Nothing Then
            If trvType.SelectedNode.Parent Is Nothing Then
                If trvType.SelectedNode.GetNodeCount(False) > 0 Then
                    tct1.SelectedIndex = 0
                    MsgBox(s5, MsgBoxStyle.Exclamation, s2)
                Else
                    control(False)
                End If
            Else
                control(True)

                sTypeDevice = trvType.SelectedNode.Parent.Tag
                sModelDevice = trvType.SelectedNode.Tag

                For intInd = 0 To Ds_SprModel1.tblSprModel.Count - 1
                    Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position = intInd
                    If Trim(Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodType) = Trim(sTypeDevice) And _
                    Trim(Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodModel) = Trim(sModelDevice) Then Exit For
                Next
                set_index(arrCorp, Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodCorp, cmbCorp)

            End If
        Else
            MsgBox(s6, MsgBoxStyle.Exclamation, s2)
            tct1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Adds a model under the selected type, or under the selected model's type. The new row takes
    ''' its fldKodType from the current tblSprType row, so that position must already be aligned by
    ''' subsprmodel. Its producer is the combo's current choice.
    ''' </summary>
    Private Sub btnAddModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddModel.Click
        If txtNameModel.Modified = True Or txtNoteModel.Modified = True Then
            trvType.SelectedNode.Text = txtNameModel.Text
        End If

        Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").AddNew()
        Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").EndCurrentEdit()

        add_tmp(Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position), "fldKodModel")
        Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodType = Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldKodType

        Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldOperator = user_fio
        Dim tmp_fn As String
        tmp_fn = System.IO.Path.GetTempFileName
        ' A root uses its own image and a model node uses its parent's, so the new model starts
        ' with a copy of its type's icon.
        If trvType.SelectedNode.Parent Is Nothing Then
            iml1.Images(trvType.SelectedNode.ImageIndex).Save(tmp_fn)
        Else
            iml1.Images(trvType.SelectedNode.Parent.ImageIndex).Save(tmp_fn)
        End If

        Dim fs1 As System.IO.FileStream
        Dim byte_ico As Byte()


        fs1 = New System.IO.FileStream(tmp_fn, IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ReDim byte_ico(Math.Max(1500, CInt(fs1.Length) - 1))
        fs1.Read(byte_ico, 0, fs1.Length)
        Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldIcoModel = byte_ico
        fs1.Close()

        System.IO.File.Delete(tmp_fn) '25.08.2010

        Dim myMemoryStream1 As MemoryStream = New MemoryStream(Ds_SprModel1.tblSprmodel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprmodel").Position).fldIcoModel)
        iml1.Images.Add(Image.FromStream(myMemoryStream1))
        '************
        Dim nodeY As TreeNode

        nodeY = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)
        nodeY.Text = Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldNameModel
        nodeY.Tag = Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodModel

        ' Either way the new node goes under the type and becomes the selection.
        If trvType.SelectedNode.Parent Is Nothing Then
            trvType.SelectedNode.Nodes.Add(nodeY)
            trvType.SelectedNode = trvType.SelectedNode.Nodes.Item(trvType.SelectedNode.GetNodeCount(False) - 1)
        Else
            trvType.SelectedNode.Parent.Nodes.Add(nodeY)
            trvType.SelectedNode = trvType.SelectedNode.Parent.Nodes.Item(trvType.SelectedNode.Parent.GetNodeCount(False) - 1)
        End If


        control(True)

        ' Skipped when the combo has no selection, so fldKodCorp is not assigned here.
        If Ds_SprModel1.tblSprModel.Count > 0 AndAlso cmbCorp.SelectedIndex >= 0 Then
            Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodCorp = arrCorp(cmbCorp.SelectedIndex)
        End If
        Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").EndCurrentEdit()

        update_table(Ds_SprModel1, sdaSprModel, "tblSprModel", "fldKodModel", Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position))
    End Sub

    ''' <summary>
    ''' Commits any pending edit of the bound type fields before saving the whole table, so
    ''' uncommitted typing is included.
    ''' </summary>
    Private Sub updateType()
        Me.BindingContext.Item(Ds_SprModel1, "tblSprType").EndCurrentEdit()
        update_table(Ds_SprModel1, sdaSprType, "tblSprType", "fldKodType")
    End Sub

    ''' <summary>
    ''' Copies the producer chosen in cmbCorp into the current model row through arrCorp before
    ''' committing. The guard skips this when there are no models or no combo selection.
    ''' </summary>
    Private Sub updateModel()

        If Ds_SprModel1.tblSprModel.Count > 0 AndAlso cmbCorp.SelectedIndex >= 0 Then
            Ds_SprModel1.tblSprModel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodCorp = arrCorp(cmbCorp.SelectedIndex)
        End If
        Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").EndCurrentEdit()
        update_table(Ds_SprModel1, sdaSprModel, "tblSprModel", "fldKodModel")
    End Sub

    ''' <summary>
    ''' Both tables are saved on every close, including the close that follows choosing a model from
    ''' the context menu.
    ''' </summary>
    Private Sub frmSprModel_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        updateType()
        updateModel()
    End Sub

    ''' <summary>
    ''' On leaving the type tab, the tree label is refreshed from txtNameType only when the current
    ''' type row is the selected node's type, so a misaligned position cannot rename another node.
    ''' The table is then saved.
    ''' </summary>
    Private Sub tpg2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpg2.Leave

        If Not trvType.SelectedNode Is Nothing Then

            If trvType.SelectedNode.Parent Is Nothing Then

                If trvType.SelectedNode.Tag = Ds_SprModel1.tblSprType(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldKodType Then
                    trvType.SelectedNode.Text = txtNameType.Text
                End If

            Else
                If trvType.SelectedNode.Parent.Tag = Ds_SprModel1.tblSprType(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldKodType Then
                    trvType.SelectedNode.Parent.Text = txtNameType.Text
                End If
            End If
            If txtNameType.Modified = True Or txtNote.Modified = True Then

            End If
            updateType()
        End If
    End Sub

    ''' <summary>
    ''' Same as tpg2_Leave for a selected model node: it relabels the node only when the codes
    ''' match, then saves.
    ''' </summary>
    Private Sub tpg3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpg3.Leave
        If Not trvType.SelectedNode Is Nothing Then
            If Not trvType.SelectedNode.Parent Is Nothing Then
                If trvType.SelectedNode.Tag = Ds_SprModel1.tblSprModel(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldKodModel Then
                    trvType.SelectedNode.Text = txtNameModel.Text
                End If

                If txtNameModel.Modified = True Or txtNoteModel.Modified = True Then

                End If
                updateModel()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected model only when scDeviceModel returns no value for its code. The row at
    ''' the current tblSprModel position is removed and saved before the node is removed.
    ''' </summary>
    Private Sub btnDelModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelModel.Click

        If Not trvType.SelectedNode Is Nothing Then
            If Not trvType.SelectedNode.Parent Is Nothing Then

                scDeviceModel.Parameters("fldKodModel").Value = trvType.SelectedNode.Tag

                If scDeviceModel.Connection.State = ConnectionState.Closed Then scDeviceModel.Connection.Open()

                If scDeviceModel.ExecuteScalar Is Nothing Then

                    Ds_SprModel1.tblSprModel(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).Delete()
                    Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").EndCurrentEdit()

                    update_table(Ds_SprModel1, sdaSprModel, "tblSprModel", "fldKodModel")

                    trvType.SelectedNode.Remove()
                    ' After Remove, the TreeView selects another node. If that node is a type, its
                    ' last model is selected, or the model fields are disabled when it has none.
                    If Not trvType.SelectedNode Is Nothing Then
                        If trvType.SelectedNode.Parent Is Nothing Then
                            If trvType.SelectedNode.GetNodeCount(False) > 0 Then
                                trvType.SelectedNode = trvType.SelectedNode.Nodes.Item(trvType.SelectedNode.GetNodeCount(False) - 1)
                            Else
                                control(False)
                            End If
                        End If
                    End If

                Else
                    MsgBox(s7, MsgBoxStyle.Exclamation, s2)
                End If
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Turns the model detail fields and the model icon button on or off together.
    ''' </summary>
    Private Sub control(ByVal l As Boolean)
        txtNameModel.Enabled = l
        txtNoteModel.Enabled = l
        cbx1.Enabled = l
        btnImg1.Enabled = l
    End Sub

#Region "Icon"

    ''' <summary>
    ''' Replaces the icon of the selected type, or of the selected model's type, with the picture
    ''' picked in the modal frmIcon. The new image takes over that slot in iml1, and its bytes go
    ''' into the current tblSprType row before the table is saved.
    ''' </summary>
    Private Sub btnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImg.Click
        If Not trvType.SelectedNode Is Nothing Then

            Dim frm1 As New frmIcon
            frm1.ShowDialog(Me)

            ' The dialog is modal, so enable_select is read only after it closes; it is reset to
            ' False below whether or not a picture was taken.
            If enable_select = True Then
                If trvType.SelectedNode.Parent Is Nothing Then
                    intInd = trvType.SelectedNode.ImageIndex
                Else
                    intInd = trvType.SelectedNode.Parent.ImageIndex
                End If
                Dim tmp_fn As String = System.IO.Path.GetTempFileName
                ' Saved in icon format, so the stored bytes are the icon file, at its own length.
                selected_image.Save(tmp_fn, System.Drawing.Imaging.ImageFormat.Icon)

                Dim fs1 As System.IO.FileStream
                Dim byte_ico As Byte()
                fs1 = New System.IO.FileStream(tmp_fn, IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
                ReDim byte_ico(CInt(fs1.Length) - 1)
                fs1.Read(byte_ico, 0, fs1.Length)
                Ds_SprModel1.tblSprType(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldIcoType = byte_ico
                fs1.Close()
                System.IO.File.Delete(tmp_fn)

                Dim myMemoryStream1 As MemoryStream = New MemoryStream(Ds_SprModel1.tblSprType.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprType").Position).fldIcoType)
                iml1.Images.Item(intInd) = (Image.FromStream(myMemoryStream1))

                updateType()
            End If

            enable_select = False
        End If
    End Sub

    ''' <summary>
    ''' Works like btnImg_Click, but on the selected node's own image slot, and stores the bytes in
    ''' the current tblSprModel row.
    ''' </summary>
    Private Sub btnImg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImg1.Click
        If Not trvType.SelectedNode Is Nothing Then

            Dim frm1 As New frmIcon
            frm1.ShowDialog(Me)
            If enable_select = True Then
                intInd = trvType.SelectedNode.ImageIndex

                Dim tmp_fn As String = System.IO.Path.GetTempFileName
                selected_image.Save(tmp_fn, System.Drawing.Imaging.ImageFormat.Icon)

                Dim fs1 As System.IO.FileStream
                Dim byte_ico As Byte()
                fs1 = New System.IO.FileStream(tmp_fn, IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
                ReDim byte_ico(CInt(fs1.Length) - 1)
                fs1.Read(byte_ico, 0, fs1.Length)
                Ds_SprModel1.tblSprmodel(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldIcoModel = byte_ico
                fs1.Close()
                System.IO.File.Delete(tmp_fn)

                Dim myMemoryStream1 As MemoryStream = New MemoryStream(Ds_SprModel1.tblSprmodel.Item(Me.BindingContext.Item(Ds_SprModel1, "tblSprModel").Position).fldIcoModel)
                iml1.Images.Item(intInd) = (Image.FromStream(myMemoryStream1))

                updateModel()
            End If
            enable_select = False

        End If
    End Sub


#End Region
    ''' <summary>
    ''' A recorded model node publishes its type and model texts and codes through the shared
    ''' globals, sets enable_SelectModel and closes the form. A type node or empty space only shows
    ''' s8.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        trvType.SelectedNode = mySelectedNode
        trvType.Select()
        If Not trvType.SelectedNode Is Nothing Then
            If Not trvType.SelectedNode.Parent Is Nothing Then

                enable_SelectModel = True
                strTextType = Trim(trvType.SelectedNode.Parent.Text)
                strKodType = trvType.SelectedNode.Parent.Tag
                strTextModel = Trim(trvType.SelectedNode.Text)
                strKodModel = trvType.SelectedNode.Tag
                Me.Close()
            Else

                err()
            End If
        Else

            err()
        End If
    End Sub

    Private Sub err()
        MsgBox(s8, MsgBoxStyle.Exclamation, s2)
    End Sub

    Private Sub trvType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvType.MouseDown
        ' GetNodeAt returns Nothing when the press is not over a node, and MenuItem1_Click reports
        ' that as no model chosen.
        mySelectedNode = trvType.GetNodeAt(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Selects in cmb the item whose parallel code in m_s equals kod, and falls back to item 0. The
    ''' index is incremented before each comparison, so slot 0 is never tested, but a match there
    ''' still ends at 0 through the fallback. The loop ends once it reaches a Nothing slot. For
    ''' example, with codes A, B, C, kod C selects 2, while kod A runs past the last code and
    ''' selects 0.
    ''' </summary>
    Private Overloads Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        While Not m_s(i) Is Nothing And i <= m_s.Length - 1
            i = i + 1
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        End While
        cmb.SelectedIndex = 0
    End Sub

End Class
