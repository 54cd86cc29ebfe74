' Runs a dictionary form for device types and their models (kinds of wares), shown as a two-level
' tree whose type nodes and model nodes carry the type or model code in Tag and an icon decoded
' from bytes stored in the row. init_comp fills the dataset, the two combo boxes with their
' parallel code arrays, and the tree; later handlers find the matching row by scanning rows and
' moving the BindingContext position until a code equals the node's Tag. The type position must be
' set, through subSprType, before a model is added, because the new model takes the current type
' row's code. In selection mode the context menu publishes the clicked model's codes into
' Module_main and closes the form, and closing saves types before models.
Option Explicit On 
Imports System.Data.OleDb
Imports System.IO

Public Class frmSprModelOutlay
    Inherits parent
    ''' <summary>
    ''' Shared loop counter for init_comp, subSprType and subsprmodel; the icon handlers also store
    ''' an image index in it, and every method assigns it before reading it.
    ''' </summary>
    Private intInd As Integer
    Private intJnd As Integer
    ''' <summary>
    ''' init_comp sets these to the type index and the model index within that type for the node
    ''' whose Tag equals Module_main.strKodModel, so that node can be selected after the tree is
    ''' built.
    ''' </summary>
    Private i1 As Integer
    Private j1 As Integer
    ''' <summary>
    ''' Holds the type name while loading; subAdd and btnAddModel pass it only as the first text of
    ''' a new node and then overwrite Text from the row.
    ''' </summary>
    Private sx As String
    Private filterExp As String
    Private sortExp As String
    ''' <summary>
    ''' Models of the type being loaded, filtered by type code and sorted by name.
    ''' </summary>
    Private drarray() As DataRow
    ''' <summary>
    ''' One image per tree node, appended in load order, so each node's ImageIndex points into this
    ''' list; the icon handlers replace entries in place, which keeps every other node's index
    ''' valid.
    ''' </summary>
    Private iml1 As ImageList
    Private f As Boolean = False
    ''' <summary>
    ''' Node under the pointer at the last mouse-down, so the context-menu choice acts on the node
    ''' that was clicked rather than on the earlier selection.
    ''' </summary>
    Private mySelectedNode As TreeNode
    ''' <summary>
    ''' True once subsprmodel has moved tblModelOutlay to a model and set the combos; updateModel
    ''' writes combo codes into the row only then, so the default combo values are not copied into a
    ''' row that was never shown.
    ''' </summary>
    Private blnModelShown As Boolean = False
    ''' <summary>
    ''' Parallel to cmbCorp.Items: entry n holds the producer code of combo item n.
    ''' </summary>
    Private arrCorp(2000) As String
    ''' <summary>
    ''' Parallel to cmbEdizm.Items in the same way, holding unit codes.
    ''' </summary>
    Private arrEdizm(2000) As String
#Region " Строки сообщений "
    ''' <summary>
    ''' Russian defaults; init_comp replaces them with English texts when Lang is "2".
    ''' </summary>
    Private s1 As String = "Вы не выбрали модель."
    Private s2 As String = "Ошибка ..."
    Private s3 As String = "Выберите конкретную модель."
    Private s4 As String = "Вы не выбрали тип устройства."
    Private s5 As String = "Вы не выбрали тип устройства."
    Private s6 As String = "Тип содержит модели, удалите сначала все модели."
    Private s8 As String = "В базе поступлений есть такой вид товаров," + ControlChars.Cr + "удалите сначала их."
    Private s9 As String = "Удаление невозможно ..."
#End Region
    ' *********************************************************************************
    'Конструктор в коде Sub new()
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent because it uses the designer-created controls, adapters
        ' and dataset.
        init_comp()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ' *********************************************************************************
    Private Sub init_comp()
        Dim l As Boolean = True
        ' Only Lang "2" switches captions and messages to English; any other value keeps the
        ' designer texts.
        If Lang = "2" Then
            s1 = "You have not chosen model."
            s2 = "Mistake ..."
            s3 = "Choose concrete model."
            s4 = "You have not chosen a type of the device."
            s5 = "You have not chosen a type of the device."
            s6 = "The type contains models, remove at first all models."
            s8 = "In a card of the wares there is such kind of the wares," + ControlChars.Cr + "remove at first them."
            s9 = "The removal is impossible ..."

            Me.Text = "List of kinds of the wares (choice by the right button of the mouse)"
            tpg1.Text = "Types, kinds"
            tpg2.Text = "Types is detailed"
            tpg3.Text = "Kinds is detailed"
            MenuItem1.Text = "To choose a kind of the wares"
            GroupBox1.Text = "Types"
            Label1.Text = "Name"
            Label3.Text = "Note"
            ToolTip1.SetToolTip(Me.btnAddType, "Add type")
            ToolTip1.SetToolTip(Me.btnDelType, "Delete type")
            ToolTip1.SetToolTip(Me.btnImg, "Replace icon")
            ToolTip1.SetToolTip(Me.btnOK, "OK")
            'GroupBox2
            GroupBox2.Text = "Kinds"
            Label7.Text = "Type"
            Label6.Text = "Name of a kind"
            Label8.Text = "Producers"
            Label4.Text = "Note"
            ToolTip1.SetToolTip(Me.btnAddModel, "To add a kind of the wares")
            ToolTip1.SetToolTip(Me.btnDelModel, "To remove a kind of the wares")
            ToolTip1.SetToolTip(Me.btnImg1, "Replace icon")
            ToolTip1.SetToolTip(Me.btnOK1, "OK")
        End If
        ' The connection string is assigned before any adapter fills the dataset.
        odc.ConnectionString = Module_main.S_Con
        Ds_SprOutlay1.Clear()
        sdaTypeOutlay.Fill(Ds_SprOutlay1)
        sdaModelOutlay.Fill(Ds_SprOutlay1)
        sdaSprCorp.Fill(Ds_SprOutlay1)
        sdaSprEdizm.Fill(Ds_SprOutlay1)
        '
        'биндим cmbCorp
        If Ds_SprOutlay1.tblSprCorp.Count > 0 Then
            ' Each producer row adds its trimmed name to the combo and its code to arrCorp at the
            ' same index; with three rows, items 0 to 2 match arrCorp(0) to arrCorp(2).
            For intInd = 0 To Ds_SprOutlay1.tblSprCorp.Count - 1
                cmbCorp.Items.Add(Trim(Ds_SprOutlay1.tblSprCorp.Item(intInd).fldName))
                arrCorp(intInd) = Ds_SprOutlay1.tblSprCorp.Item(intInd).fldKodCorp
            Next
            ' The first producer is preselected so a new model always gets a code; with no rows
            ' the combo is disabled instead and its index stays -1, which updateModel and
            ' btnAddModel skip.
            cmbCorp.SelectedIndex = 0
        Else : cmbCorp.Enabled = False
        End If
        'биндим cmbEdizm
        If Ds_SprOutlay1.tblEdizm.Count > 0 Then
            For intInd = 0 To Ds_SprOutlay1.tblEdizm.Count - 1
                cmbEdizm.Items.Add(Trim(Ds_SprOutlay1.tblEdizm.Item(intInd).fldName))
                arrEdizm(intInd) = Ds_SprOutlay1.tblEdizm.Item(intInd).fldKodEdizm
            Next
            ' Same as for producers: first unit preselected, or the combo disabled when the unit
            ' table is empty.
            cmbEdizm.SelectedIndex = 0
        Else
            cmbEdizm.Enabled = False
        End If
        ' l is always True here, so the selection menu is attached only when
        ' Module_main.enable_Model is True.
        If Module_main.enable_Model = l Then trvType.ContextMenu = ContextMenu1
        iml1 = New ImageList()
        trvType.ImageList = iml1
        ' One-based loop over type rows, so every row access uses intInd - 1.
        For intInd = 1 To Ds_SprOutlay1.tblTypeOutlay.Count
            sx = Ds_SprOutlay1.tblTypeOutlay.Item(intInd - 1).fldNameTypeOutlay

#Region " создаем и заполняем TblTypeOutlay "
            Dim mstr1 As MemoryStream
            ' The stored icon bytes are decoded and appended, so the new image's index is Count -
            ' 1 and serves as both the normal and the selected image of the node.
            mstr1 = New MemoryStream(Ds_SprOutlay1.tblTypeOutlay.Item(intInd - 1).fldIcoTypeOutlay)
            iml1.Images.Add(Image.FromStream(mstr1))
            Dim t1 As TreeNode
            t1 = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)
            ' The type code goes into Tag; later handlers compare Tags with row codes to find
            ' rows.
            t1.Tag = Ds_SprOutlay1.tblTypeOutlay.Item(intInd - 1).fldKodTypeOutlay
#End Region

#Region " Создаем и заполняем tblModelOutlay "
            ' For type code 5 the filter reads fldKodTypeOutlay = '5', and the models return
            ' ordered by fldNameModelOutlay.
            filterExp = "fldKodTypeOutlay = '" & Ds_SprOutlay1.tblTypeOutlay.Item(intInd - 1).fldKodTypeOutlay + "'"
            sortExp = "fldNameModelOutlay"
            drarray = Ds_SprOutlay1.tblModelOutlay.Select(filterExp, sortExp, DataViewRowState.CurrentRows)
            For intJnd = 0 To drarray.Length - 1
                Dim ms1 As Byte()
                ReDim ms1(1500)
                ms1 = DirectCast(drarray(intJnd).Item("fldIcoModelOutlay"), Byte())
                Dim mstr As MemoryStream
                mstr = New MemoryStream(ms1)
                iml1.Images.Add(Image.FromStream(mstr))

                Dim t2 As TreeNode
                ' Each model node gets the icon just appended and its model code as Tag.
                t2 = New TreeNode(CType(drarray(intJnd).Item("fldNameModelOutlay"), String), iml1.Images.Count - 1, iml1.Images.Count - 1)
                t2.Tag = drarray(intJnd).Item("fldKodModelOutlay")
                ' In selection mode the previously chosen model is found by code, and its position
                ' in the tree is recorded.
                If Module_main.enable_Model = l And t2.Tag = Module_main.strKodModel Then
                    i1 = CType(intInd - 1, Integer)
                    j1 = CType(intJnd, Integer)
                    f = l
                End If
#End Region

                t1.Nodes.Add(t2)
            Next
            ' The type node is added to the tree only after all its model children are attached.
            trvType.Nodes.Add(t1)
        Next
        ' An empty type table gets one new type at once, through subAdd, so the tree is never
        ' empty after loading.
        If trvType.GetNodeCount(False) < 1 Then subAdd()
        If trvType.GetNodeCount(False) >= 1 Then
            trvType.SelectedNode = trvType.Nodes(0)
            trvType.Select()
        End If
        ' Cleared so that a later icon dialog starts with no pending choice.
        Module_main.enable_select = False
        ' The remembered model overrides the default selection of the first type node.
        If Module_main.enable_Model = l And f = l Then
            trvType.SelectedNode = trvType.Nodes(i1).Nodes(j1)
            trvType.Select()
        End If
    End Sub

    ' *********************************************************************************
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Uses the node from the mouse-down, which is Nothing when the click was on empty space.
        trvType.SelectedNode = mySelectedNode
        trvType.Select()
        If trvType.SelectedNode Is Nothing = False Then
            ' Only a child node, that is a model, is accepted; a type node or no node shows the s1
            ' message.
            If trvType.SelectedNode.Parent Is Nothing = False Then
                ' The flag, the type's text and code, and the model's text and code are stored in
                ' Module_main before the form closes; closing then saves pending edits.
                Module_main.enable_SelectModel = True
                Module_main.strTextType = Trim(trvType.SelectedNode.Parent.Text)
                Module_main.strKodType = CType(trvType.SelectedNode.Parent.Tag, String)
                Module_main.strTextModel = Trim(trvType.SelectedNode.Text)
                Module_main.strKodModel = CType(trvType.SelectedNode.Tag, String)
                Me.Close()
            Else : err()
            End If
        Else : err()
        End If
    End Sub

    ' *********************************************************************************
    Private Sub tct1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tct1.SelectedIndexChanged
        ' Tab 0 shows the tree, tab 1 positions and shows the type row, and tab 2 positions and
        ' shows the model row.
        Select Case tct1.SelectedIndex
            Case 0 : trvType.Select()
            Case 1 : subSprType()
            Case 2 : subsprmodel()
        End Select
    End Sub

    ' *********************************************************************************
    Private Sub subAdd()
        ' AddNew followed by EndCurrentEdit commits a blank row and leaves Position on it, so
        ' every later Position read in this method refers to the new type.
        BindingContext(Ds_SprOutlay1, "tblTypeOutlay").AddNew()
        BindingContext(Ds_SprOutlay1, "tblTypeOutlay").EndCurrentEdit()
        ' add_tmp receives the new row and its key column name before any other field is set.
        Module_main.add_tmp(Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position), "fldKodTypeOutlay")
        Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldOperator = Module_main.user_fio
        Dim s1 As String
        ' The default icon from pct1 is saved to a temp file and read back as bytes for the row;
        ' the temp file is deleted afterwards.
        s1 = Path.GetTempFileName
        pct1.Image.Save(s1)
        Dim ms() As Byte
        ReDim ms(1500)
        Dim fstr As FileStream
        fstr = New FileStream(s1, FileMode.Open, FileAccess.Read)
        fstr.Read(ms, 0, CType(fstr.Length, Integer))
        Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldIcoTypeOutlay = ms
        fstr.Close()
        File.Delete(s1)

        Dim mstr1 As MemoryStream
        mstr1 = New MemoryStream(Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldIcoTypeOutlay)
        ' Appended last, so the new type node uses the last image index.
        iml1.Images.Add(Image.FromStream(mstr1))
        Dim t1 As TreeNode
        t1 = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)
        t1.Text = Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldNameTypeOutlay
        t1.Tag = Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldKodTypeOutlay
        trvType.Nodes.Add(t1)
        'автоматическое обновление нового типа
        BindingContext(Ds_SprOutlay1, "tblTypeOutlay").EndCurrentEdit()
        ' The new type is saved at once; update_table receives the row as an extra argument.
        Module_main.update_table(Ds_SprOutlay1, sdaTypeOutlay, "tblTypeOutlay", "fldKodTypeOutlay", Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position))
        ' The new type is the last root node, so selecting it makes it current.
        trvType.SelectedNode = trvType.Nodes(trvType.GetNodeCount(False) - 1)
    End Sub

    ' *********************************************************************************
    Private Sub updateType()
        ' Pending edits in the bound type controls are committed before the table is saved.
        BindingContext(Ds_SprOutlay1, "tblTypeOutlay").EndCurrentEdit()
        Module_main.update_table(Ds_SprOutlay1, sdaTypeOutlay, "tblTypeOutlay", "fldKodTypeOutlay")
    End Sub

    ' *********************************************************************************
    Private Sub updateModel()
        ' Combo codes are copied only when a model row has been shown; for example, cmbCorp index
        ' 2 writes arrCorp(2) into fldKodCorp.
        If Ds_SprOutlay1.tblModelOutlay.Count > 0 AndAlso blnModelShown Then
            If cmbCorp.SelectedIndex >= 0 Then Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodCorp = arrCorp(cmbCorp.SelectedIndex)
            If cmbEdizm.SelectedIndex >= 0 Then Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodEdizm = arrEdizm(cmbEdizm.SelectedIndex)
        End If
        BindingContext(Ds_SprOutlay1, "tblModelOutlay").EndCurrentEdit()
        Module_main.update_table(Ds_SprOutlay1, sdaModelOutlay, "tblModelOutlay", "fldKodModelOutlay")
    End Sub

    ' *********************************************************************************
    Private Sub frmSprModelOutlay_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Types are saved before models.
        updateType()
        updateModel()
    End Sub

    ' *********************************************************************************
    Private Sub tpg2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpg2.Leave
        If trvType.SelectedNode Is Nothing = False Then
            If trvType.SelectedNode.Parent Is Nothing Then
                ' The node is renamed only if it, or the parent of the selected model, is the type
                ' row at the current position; the row is saved either way.
                If trvType.SelectedNode.Tag = Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldKodTypeOutlay Then
                    trvType.SelectedNode.Text = txtNameType.Text
                End If
            Else
                If trvType.SelectedNode.Parent.Tag = Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldKodTypeOutlay Then
                    trvType.SelectedNode.Parent.Text = txtNameType.Text
                End If
            End If
            updateType()
        End If
    End Sub

    ' *********************************************************************************
    Private Sub tpg3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpg3.Leave
        If trvType.SelectedNode Is Nothing = False Then
            If trvType.SelectedNode.Parent Is Nothing = False Then
                ' The model node takes the edited name only when its Tag matches the current model
                ' row, and the model is then saved.
                If trvType.SelectedNode.Tag = Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodModelOutlay Then
                    trvType.SelectedNode.Text = txtNameModel.Text
                End If
                updateModel()
            End If
        End If
    End Sub

    ' *********************************************************************************
    Private Sub control(ByVal l As Boolean)
        ' Turns the model editors on or off together; subsprmodel, btnAddModel and btnDelModel use
        ' it.
        txtNameModel.Enabled = l
        txtNoteModel.Enabled = l
        cmbCorp.Enabled = l
        cmbEdizm.Enabled = l
        btnImg1.Enabled = l
    End Sub

    ' *********************************************************************************
    Private Sub subsprmodel()
        ' The type row is positioned first, so both detail tabs agree with the tree.
        subSprType()
        ' With no selection the s4 message is shown and the first tab reopens; a type node with
        ' models is refused with s3, and a type node without models only disables the editors.
        If trvType.SelectedNode Is Nothing = False Then
            If trvType.SelectedNode.Parent Is Nothing = True Then
                If trvType.SelectedNode.GetNodeCount(False) > 0 Then
                    tct1.SelectedIndex = 0
                    MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                Else : control(False)
                End If
            Else
                control(True)
                Dim s1 As String
                s1 = CType(trvType.SelectedNode.Parent.Tag, String)
                Dim s2 As String
                s2 = CType(trvType.SelectedNode.Tag, String)
                ' Moves Position through the model rows until both the type code and the model
                ' code match; with three rows and a match on the second, it stops at index 1, and
                ' with no match it stays on the last row.
                For intInd = 0 To Ds_SprOutlay1.tblModelOutlay.Count - 1
                    BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position = intInd
                    If Trim(Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodTypeOutlay) = Trim(s1) And Trim(Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodModelOutlay) = Trim(s2) Then Exit For
                Next
                ' The combos are set from the row's producer and unit codes through their code
                ' arrays.
                set_index(arrCorp, Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodCorp, cmbCorp)
                set_index(arrEdizm, Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodEdizm, cmbEdizm)
                blnModelShown = True
            End If
        Else : MsgBox(s4, MsgBoxStyle.Exclamation, s2) : tct1.SelectedIndex = 0
        End If
    End Sub

    ' *********************************************************************************
    Private Sub subSprType()
        If trvType.SelectedNode Is Nothing = False Then
            Dim s1 As String
            ' For a model node the type code comes from the parent node's Tag.
            If trvType.SelectedNode.Parent Is Nothing Then s1 = CType(trvType.SelectedNode.Tag, String) Else s1 = CType(trvType.SelectedNode.Parent.Tag, String)
            ' Linear scan that leaves Position on the matching type row, or on the last row if
            ' none matches.
            For intInd = 0 To Ds_SprOutlay1.tblTypeOutlay.Count - 1
                BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position = intInd
                If Trim(Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldKodTypeOutlay) = Trim(s1) Then Exit For
            Next
            txtNameType.Enabled = True
            txtNote.Enabled = True
        Else
            ' When types exist but none is selected, the first tab reopens with a message; when
            ' there are no types, the editors are disabled.
            If Ds_SprOutlay1.tblTypeOutlay.Count > 0 Then
                tct1.SelectedIndex = 0
                MsgBox(s5, MsgBoxStyle.Exclamation, s2)
            Else : txtNameType.Enabled = False : txtNote.Enabled = False
            End If
        End If
    End Sub

    ' *********************************************************************************
    Private Sub btnAddType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddType.Click
        If Not (trvType.SelectedNode Is Nothing) Then
            If trvType.SelectedNode.Parent Is Nothing Then
                ' Before a new type is added, the selected type node takes the edited name,
                ' because subAdd moves Position to the new row.
                If txtNameType.Modified = True Or txtNote.Modified = True Then
                    trvType.SelectedNode.Text = txtNameType.Text
                End If
            End If
        End If
        subAdd()
    End Sub

    ' *********************************************************************************
    Private Sub btnDelType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelType.Click
        If Not trvType.SelectedNode Is Nothing Then
            ' Only a type node with no models can be deleted; the row at the current type position
            ' is deleted and saved, and the node is removed afterwards.
            If trvType.SelectedNode.Parent Is Nothing And trvType.SelectedNode.GetNodeCount(False) < 1 Then
                Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).Delete()
                BindingContext(Ds_SprOutlay1, "tblTypeOutlay").EndCurrentEdit()
                updateType()
                trvType.SelectedNode.Remove()
            Else : MsgBox(s6, MsgBoxStyle.Exclamation, s2)
            End If
        End If
    End Sub

    ' *********************************************************************************
    Private Sub btnImg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImg.Click
        If trvType.SelectedNode Is Nothing Then Exit Sub
        Dim frm3 As frmIcon
        frm3 = New frmIcon
        ' Module_main.enable_select being True after the dialog is taken as a choice;
        ' Module_main.selected_image is then used as the new icon.
        frm3.ShowDialog(Me)
        If Module_main.enable_select Then
            ' For a model node the icon of its parent type is replaced.
            If trvType.SelectedNode.Parent Is Nothing = True Then intInd = trvType.SelectedNode.ImageIndex Else intInd = trvType.SelectedNode.Parent.ImageIndex
            Dim path1 As String
            path1 = Path.GetTempFileName
            ' The image is written to a temp file in icon format and read back, so the row stores
            ' icon-file bytes.
            Module_main.selected_image.Save(path1, System.Drawing.Imaging.ImageFormat.Icon)
            Dim fstr1 As FileStream
            fstr1 = New FileStream(path1, FileMode.Open, FileAccess.Read)
            Dim ms1() As Byte
            ' The buffer is sized to the saved icon file, so the row gets exactly its bytes.
            ReDim ms1(CType(fstr1.Length, Integer) - 1)
            Try
                fstr1.Read(ms1, 0, CType(fstr1.Length, Integer))
            Finally
                fstr1.Close()
                File.Delete(path1)
            End Try
            Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldIcoTypeOutlay = ms1
            Dim mstr As MemoryStream
            mstr = New MemoryStream(Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldIcoTypeOutlay)
            ' The image is replaced at the same index, so the node keeps its ImageIndex.
            iml1.Images.Item(intInd) = Image.FromStream(mstr)
            updateType()
        End If
        ' Reset so the next dialog starts with no choice.
        Module_main.enable_select = False
    End Sub

    ' *********************************************************************************
    Private Sub btnAddModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddModel.Click
        ' A pending name edit is copied to the selected node before Position moves to the new row.
        If txtNameModel.Modified = True Or txtNoteModel.Modified = True Then
            trvType.SelectedNode.Text = txtNameModel.Text
        End If
        BindingContext(Ds_SprOutlay1, "tblModelOutlay").AddNew()
        BindingContext(Ds_SprOutlay1, "tblModelOutlay").EndCurrentEdit()
        Module_main.add_tmp(Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position), "fldKodModelOutlay")
        ' The new model takes the code of the type row at the current position, which subSprType
        ' or subAdd set.
        Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodTypeOutlay = Ds_SprOutlay1.tblTypeOutlay.Item(BindingContext(Ds_SprOutlay1, "tblTypeOutlay").Position).fldKodTypeOutlay
        Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldOperator = Module_main.user_fio

#Region "Обновляем иконку модели в tblModelOutlay"
        'делаем временный скриншот иконки ТИПА ОБОРУДОВАНИЯ и вставляем
        Dim s1 As String
        s1 = Path.GetTempFileName
        ' A new model starts with the icon of its type: the image of the selected type node, or of
        ' the selected model's parent, is saved to a temp file and read back.
        If trvType.SelectedNode.Parent Is Nothing = True Then iml1.Images.Item(trvType.SelectedNode.ImageIndex).Save(s1) Else iml1.Images.Item(trvType.SelectedNode.Parent.ImageIndex).Save(s1)
        Dim ms() As Byte
        ReDim ms(1500)
        Dim fstr As FileStream
        fstr = New FileStream(s1, FileMode.Open, FileAccess.Read)
        fstr.Read(ms, 0, CType(fstr.Length, Integer))
        Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldIcoModelOutlay = ms
        fstr.Close()
        File.Delete(s1)
#End Region
        Dim mstr As MemoryStream
        mstr = New MemoryStream(Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldIcoModelOutlay)
        iml1.Images.Add(Image.FromStream(mstr))
        Dim t1 As TreeNode
        t1 = New TreeNode(sx, iml1.Images.Count - 1, iml1.Images.Count - 1)

        ' The node text comes from the new row and replaces the sx text given to the constructor.
        t1.Text = Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldNameModelOutlay
        t1.Tag = Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodModelOutlay
        ' The node goes under the selected type, or under the selected model's parent, and then
        ' becomes the selection.
        If trvType.SelectedNode.Parent Is Nothing = True Then
            trvType.SelectedNode.Nodes.Add(t1)
            trvType.SelectedNode = trvType.SelectedNode.Nodes(trvType.SelectedNode.GetNodeCount(False) - 1)
        Else
            trvType.SelectedNode.Parent.Nodes.Add(t1)
            trvType.SelectedNode = trvType.SelectedNode.Parent.Nodes(trvType.SelectedNode.Parent.GetNodeCount(False) - 1)
        End If
        control(True)
        ' The current combo choices give the new model its producer and unit codes before it is
        ' saved.
        If Ds_SprOutlay1.tblModelOutlay.Count > 0 Then
            If cmbCorp.SelectedIndex >= 0 Then Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodCorp = arrCorp(cmbCorp.SelectedIndex)
            If cmbEdizm.SelectedIndex >= 0 Then Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldKodEdizm = arrEdizm(cmbEdizm.SelectedIndex)
        End If
        'автоматическое обновление новой модели
        BindingContext(Ds_SprOutlay1, "tblModelOutlay").EndCurrentEdit()
        ' The new model is saved at once, with the row passed to update_table.
        Module_main.update_table(Ds_SprOutlay1, sdaModelOutlay, "tblModelOutlay", "fldKodModelOutlay", Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position))
    End Sub

    ' *********************************************************************************
    Private Sub btnDelModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelModel.Click
        If Not (trvType.SelectedNode Is Nothing) Then
            If Not (trvType.SelectedNode.Parent Is Nothing) Then
                ' scModel looks up the model code elsewhere; ExecuteScalar returns Nothing when
                ' the query yields no row, and only then is deletion allowed, otherwise s8 is
                ' shown.
                scModel.Parameters.Item("fldKodModelOutlay").Value = trvType.SelectedNode.Tag
                ' The connection is opened only when it is closed, and then closed after the query.
                Dim blnOpened As Boolean = (scModel.Connection.State = ConnectionState.Closed)
                If blnOpened Then scModel.Connection.Open()
                Dim objRes As Object
                Try
                    objRes = scModel.ExecuteScalar
                Finally
                    If blnOpened Then scModel.Connection.Close()
                End Try
                If objRes Is Nothing Then
                    ' subsprmodel moves the model position to the selected node, so Delete hits
                    ' the matching row.
                    subsprmodel()
                    Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).Delete()
                    BindingContext(Ds_SprOutlay1, "tblModelOutlay").EndCurrentEdit()
                    Module_main.update_table(Ds_SprOutlay1, sdaModelOutlay, "tblModelOutlay", "fldKodModelOutlay")
                    blnModelShown = False
                    ' After the node is removed, a remaining type node with models selects its
                    ' last model, and a type node without models disables the editors.
                    trvType.SelectedNode.Remove()
                    If trvType.SelectedNode Is Nothing = False Then
                        If trvType.SelectedNode.Parent Is Nothing Then
                            If trvType.SelectedNode.GetNodeCount(False) > 0 Then
                                trvType.SelectedNode = trvType.SelectedNode.Nodes(trvType.SelectedNode.GetNodeCount(False) - 1)
                            Else
                                control(False)
                            End If
                        End If
                    End If
                Else : MsgBox(s8, MsgBoxStyle.Exclamation, s9)
                End If
            End If
        End If
    End Sub

    ' *********************************************************************************
    Private Sub btnImg1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImg1.Click
        If trvType.SelectedNode Is Nothing Then Exit Sub
        Dim frm3 As frmIcon
        frm3 = New frmIcon
        frm3.ShowDialog(Me)
        If Module_main.enable_select Then
            ' The selected node's own image index is replaced with the new icon.
            intInd = trvType.SelectedNode.ImageIndex
            Dim path1 As String
            path1 = Path.GetTempFileName
            Module_main.selected_image.Save(path1, System.Drawing.Imaging.ImageFormat.Icon)
            Dim fstr1 As FileStream
            fstr1 = New FileStream(path1, FileMode.Open, FileAccess.Read)
            Dim ms1() As Byte
            ' The buffer is sized to the saved icon file, so the row gets exactly its bytes.
            ReDim ms1(CType(fstr1.Length, Integer) - 1)
            Try
                fstr1.Read(ms1, 0, CType(fstr1.Length, Integer))
            Finally
                fstr1.Close()
                File.Delete(path1)
            End Try
            ' The new bytes go into the model row at the current position, which is then saved
            ' through updateModel.
            Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldIcoModelOutlay = ms1
            Dim mstr As MemoryStream
            mstr = New MemoryStream(Ds_SprOutlay1.tblModelOutlay.Item(BindingContext(Ds_SprOutlay1, "tblModelOutlay").Position).fldIcoModelOutlay)
            iml1.Images.Item(intInd) = Image.FromStream(mstr)
            updateModel()
        End If
        Module_main.enable_select = False
    End Sub

    ' *********************************************************************************
    Private Sub err()
        MsgBox(s1, MsgBoxStyle.Exclamation, s2)
    End Sub

    ' *********************************************************************************
    Private Sub trvType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvType.MouseDown
        ' Records the node under the pointer, including on right-click, for MenuItem1_Click.
        mySelectedNode = trvType.GetNodeAt(e.X, e.Y)
    End Sub

    ' *********************************************************************************
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i1 As Integer = 0
        ' Each pass increments the index before comparing, so comparison starts at index 1, and
        ' the scan stops at the first Nothing entry; with arr = A, B, C and kod C it selects 2.
        While m_s(i1) Is Nothing = False And i1 <= m_s.Length - 1
            i1 = i1 + 1
            If m_s(i1) = kod Then
                cmb.SelectedIndex = i1
                Exit Sub
            End If
        End While
        ' With no match, the first item is selected; a code at index 0 ends here with the same
        ' result.
        cmb.SelectedIndex = 0
    End Sub
End Class
