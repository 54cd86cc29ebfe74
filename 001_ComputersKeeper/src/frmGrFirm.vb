' Lets the user link firms to a group and unlink them, saving each change to the database at once.
' Two trees are shown: trv1 lists the firms already linked to the current group code, and trv2
' lists every firm not yet linked to it. TypeOfVersion picks the driver, OleDb for "0" and
' SqlClient for "1", and each branch fills the same tables in ds. Button1 moves a firm from trv2
' to trv1 by inserting a tblGrFirm row, and Button2 moves it back by deleting that row. Clicking
' either tree selects the node under the cursor, so the buttons act on it.
Imports System.IO 'для работы с файлами
Public Class frmGrFirm
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Holds one image per trv1 node, added in the same order as the nodes. Images are never
    ''' removed, so an index stays valid for as long as its node exists.
    ''' </summary>
    Dim iml1 As New ImageList
    Dim iml2 As New ImageList
    Dim c As System.Data.OleDb.OleDbConnection
    Dim da As System.Data.OleDb.OleDbDataAdapter
    Dim da1 As System.Data.OleDb.OleDbDataAdapter
    Dim da2 As System.Data.OleDb.OleDbDataAdapter
    Dim cm As System.Data.OleDb.OleDbCommandBuilder
    Dim cm1 As System.Data.OleDb.OleDbCommandBuilder
    Dim cm2 As System.Data.OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Holds three tables: tblGrFirm (linked firms), tblSprFirm (unlinked firms) and tblGrFirm1 (a
    ''' staging table for inserts).
    ''' </summary>
    Dim ds As New DataSet
    Dim dr As DataRow

    Dim cSQL As System.Data.SqlClient.SqlConnection
    Dim daSQL As System.Data.SqlClient.SqlDataAdapter
    Dim daSQL1 As System.Data.SqlClient.SqlDataAdapter
    Dim daSQL2 As System.Data.SqlClient.SqlDataAdapter
    Dim cmSQL As System.Data.SqlClient.SqlCommandBuilder
    Dim cmSQL1 As System.Data.SqlClient.SqlCommandBuilder
    Dim cmSQL2 As System.Data.SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' Field initializers run before the constructor body, so this copy of StrKodGr is already set
    ''' when init_comp runs.
    ''' </summary>
    Dim StrKodGrF As String = StrKodGr
    Dim ArrFirm(10000) As String
    Dim mySel As TreeNode = Nothing
    Dim mySel2 As TreeNode = Nothing

    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм.
        InitializeComponent()

        ' Добавьте все функции инициализации после вызова InitializeComponent().
        init_comp()
    End Sub

    ''' <summary>
    ''' Loads both lists for group StrKodGrF and builds one tree node per row, with that row's icon.
    ''' </summary>
    Private Sub init_comp()
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            da = New OleDb.OleDbDataAdapter("select tblGrFirm.fldKodGrFirm, tblGrFirm.fldKodGr, tblSprFirm.* from tblGrFirm, tblSprFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodGr=? order by tblSprFirm.fldName", c)
            ' OleDb binds "?" by position, so the parameter name has no effect here. If() sends ""
            ' when the group code is Nothing.
            da.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblGrFirm")
            ' Returns the complement of the first query: every firm with no tblGrFirm row for this
            ' group.
            da1 = New OleDb.OleDbDataAdapter("select tblSprFirm.* from tblSprFirm where not exists ( select tblGrFirm.* from tblGrFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodGr=? ) order by fldName", c)
            da1.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprFirm")
            ' Gives tblGrFirm1 the columns of tblGrFirm. Button1 clears it before each use and
            ' then stages a single new row in it.
            da2 = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGrFirm='xxx' ", c)
            cm2 = New OleDb.OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblGrFirm1")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select tblGrFirm.fldKodGrFirm, tblGrFirm.fldKodGr, tblSprFirm.* from tblGrFirm, tblSprFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodGr=@KodGr order by tblSprFirm.fldName", cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblGrFirm")
            daSQL1 = New SqlClient.SqlDataAdapter("select tblSprFirm.* from tblSprFirm where not exists ( select tblGrFirm.* from tblGrFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodGr=@KodGr ) order by fldName", cSQL)
            daSQL1.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprFirm")
            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGrFirm='xxx' ", cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblGrFirm1")
        End If
        trv1.ImageList = iml1
        Dim tn As MTr
        For Each dr In ds.Tables("tblGrFirm").Rows
            tn = New MTr
            tn.KodFirm = dr("fldKodFirm")
            tn.SetString(dr)
            'картинку для организации
            Dim str As New IO.MemoryStream(CType(dr("fldIconFirm"), Byte()))
            iml1.Images.Add(Image.FromStream(str))
            ' The image was just appended, so its index is Count - 1. For example, the third node
            ' gets index 2.
            tn.ImageIndex = iml1.Images.Count - 1
            tn.SelectedImageIndex = iml1.Images.Count - 1
            'Tag - код справочника
            tn.Tag = dr("fldKodGrFirm")
            trv1.Nodes.Add(tn)
        Next
        trv2.ImageList = iml2
        For Each dr In ds.Tables("tblSprFirm").Rows
            tn = New MTr
            tn.KodFirm = dr("fldKodFirm")
            tn.SetString(dr)
            'картинку для организации
            Dim str As New IO.MemoryStream(CType(dr("fldIconFirm"), Byte()))
            iml2.Images.Add(Image.FromStream(str))
            tn.ImageIndex = iml2.Images.Count - 1
            tn.SelectedImageIndex = iml2.Images.Count - 1
            'Tag - код справочника
            tn.Tag = "xxx"
            trv2.Nodes.Add(tn)
        Next
    End Sub


    ''' <summary>
    ''' Links the firm selected in trv2 to the group. Each step needs the one before it: check for a
    ''' duplicate, insert a row through tblGrFirm1, re-read the joined row, then move the node.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim row1 As DataRow
        Dim row2 As DataRow
        Dim tn, tn1, tn2 As MTr

        If Not trv2.SelectedNode Is Nothing Then
            'Анализируем выделенную org
            tn = trv2.SelectedNode
            'Проверяем, может быть выбранная org уже есть выделенных
            For Each tn1 In trv1.Nodes
                If tn1.KodFirm = tn.KodFirm Then
                    MsgBox("Эта организация уже есть в списке.", MsgBoxStyle.Information, "Внимание ...")
                    Exit Sub
                End If
            Next
            ds.Tables("tblGrFirm1").Clear()
            row1 = ds.Tables("tblGrFirm1").NewRow()
            ' The key column is passed to add_tmp, and its value is later read back from row1 to
            ' become the new node's Tag.
            add_tmp(row1, "fldKodGrFirm")
            row1.Item("fldKodGr") = StrKodGrF
            row1.Item("fldKodFirm") = tn.KodFirm
            add_Row(ds, row1, "tblGrFirm1", "fldKodGrFirm")
            If TypeOfVersion = "0" Then
                update_table(ds, da2, "tblGrFirm1", "fldKodGrFirm", row1, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, daSQL2, "tblGrFirm1", "fldKodGrFirm", row1, 1)
            End If
            'Обновляем наборы данных
            ds.Tables("tblGrFirm").Clear()
            If TypeOfVersion = "0" Then
                ' This replaces the adapter's group query with one filtered by firm code, and the
                ' change lasts for the rest of the form's life.
                da.SelectCommand.CommandText = "select tblGrFirm.fldKodGrFirm, tblGrFirm.fldKodGr, tblSprFirm.* from tblGrFirm, tblSprFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodFirm=? "
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.Parameters.AddWithValue("@KodFirm", row1("fldKodFirm"))
                da.Fill(ds, "tblGrFirm")
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select tblGrFirm.fldKodGrFirm, tblGrFirm.fldKodGr, tblSprFirm.* from tblGrFirm, tblSprFirm where tblGrFirm.fldKodFirm=tblSprFirm.fldKodFirm and tblGrFirm.fldKodFirm=@KodFirm "
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.Parameters.AddWithValue("@KodFirm", row1("fldKodFirm"))
                daSQL.Fill(ds, "tblGrFirm")
            End If
            ' The new node is built from the first row returned. With zero rows the insert stays
            ' in the database, but neither tree changes.
            If ds.Tables("tblGrFirm").Rows.Count > 0 Then
                row2 = ds.Tables("tblGrFirm").Rows(0)
                tn2 = New MTr
                tn2.KodFirm = row2("fldKodFirm")
                tn2.SetString(row2)
                'картинку для организации
                Dim str As New IO.MemoryStream(CType(row2("fldIconFirm"), Byte()))
                iml1.Images.Add(Image.FromStream(str))
                tn2.ImageIndex = iml1.Images.Count - 1
                tn2.SelectedImageIndex = iml1.Images.Count - 1
                'Tag - код справочника
                tn2.Tag = row1("fldKodGrFirm")
                trv1.Nodes.Add(tn2)
                'Удаляем из списка незадействованных организаций
                trv2.SelectedNode.Remove()
            End If
            ' Moves focus back to trv1 so that its selection stays visible.
            trv1.Select()
        Else
            MsgBox("Вы не выбрали организацию.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, deletes the selected link row, then moves the node to trv2, copying
    ''' its text, image and firm code.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not trv1.SelectedNode Is Nothing Then
            If MsgBox("Данные будут удалены. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...") = MsgBoxResult.Ok Then
                ' The row is found by the link key held in the node's Tag.
                tblCommand("delete from tblGrFirm where fldKodGrFirm='" + trv1.SelectedNode.Tag + "' ")
                Dim tn1, tn2 As MTr
                tn1 = New MTr
                tn2 = trv1.SelectedNode
                tn1.KodFirm = tn2.KodFirm
                tn1.Text = tn2.Text
                ' The image is copied into iml2, because trv2 draws only from its own list.
                iml2.Images.Add(iml1.Images(tn2.ImageIndex))
                'картинку для организации
                tn1.ImageIndex = iml2.Images.Count - 1
                tn1.SelectedImageIndex = iml2.Images.Count - 1
                ' The old link key stays in the Tag, and Button1 never reads it.
                tn1.Tag = tn2.Tag
                trv2.Nodes.Add(tn1)
                trv1.SelectedNode.Remove()
                trv1.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting on mouse-down makes a click on a node select it before any button is pressed.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySel = trv1.GetNodeAt(e.X, e.Y)
        If Not mySel Is Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySel2 = trv2.GetNodeAt(e.X, e.Y)
        If Not mySel2 Is Nothing Then
            trv2.SelectedNode = mySel2
            trv2.Select()
        End If
    End Sub

End Class
