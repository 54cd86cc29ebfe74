' Lets the user choose a depot from a flat tree built from every row of tblSprDepot, read through
' OLE DB or SQL Server depending on TypeOfVersion. Loading and preselecting happen in the
' constructor. The menu command writes the chosen code back to strKodDepot, sets enable_Depot and
' closes the form.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmSeleDepot
    Inherits parent
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    Dim ds As DataSet = New DataSet
    Dim dr As DataRow


    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder


    Dim iml1 As New ImageList
    Dim mySelView1 As TreeNode = Nothing
    Dim SelN As TreeNode = Nothing

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent()
        init_comp()
    End Sub


    Private Sub init_comp()
        iml1.Images.Add(pct1.Image)
        Trv1.ImageList = iml1


        ' At most one branch runs, and both fill the same ds, so the loop below reads Tables(0)
        ' either way.
        If TypeOfVersion = "0" Then

            c = New OleDbConnection(S_Con)

            da = New OleDbDataAdapter("select * from tblSprDepot", c)
            cm = New OleDbCommandBuilder(da)

            da.Fill(ds)

        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)

            daSQL = New SqlDataAdapter("select * from tblSprDepot", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)

            daSQL.Fill(ds, "tblSprDepot")

        End If


        Dim NodeNow As TreeNode
        ' Each row becomes a root node with image 0 and its fldKodDepot as Tag; if several rows
        ' match strKodDepot, the last one is preselected.
        For Each dr In ds.Tables(0).Rows
            NodeNow = New TreeNode(CType(dr.Item("fldName"), String), 0, 0)
            NodeNow.Tag = dr.Item("fldKodDepot")
            If NodeNow.Tag = strKodDepot Then SelN = NodeNow
            Trv1.Nodes.Add(NodeNow)
        Next
        If SelN IsNot Nothing Then
            Trv1.SelectedNode = SelN
            Trv1.Select()
        End If
    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If trv1.SelectedNode IsNot Nothing Then
            strKodDepot = CType(trv1.SelectedNode.Tag, String)
            enable_Depot = True
            Me.Close()
        End If

    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Selecting the node under the pointer on any button press makes the menu act on the
        ' clicked node; clicking empty space keeps the old selection.
        mySelView1 = Trv1.GetNodeAt(e.X, e.Y)
        If Not mySelView1 Is Nothing Then
            trv1.SelectedNode = mySelView1
            trv1.Select()
        End If
    End Sub

End Class
