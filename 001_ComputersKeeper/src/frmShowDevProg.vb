' Shows the devices or programs recorded in tblImportDevProg for the current StrKodImportMag code
' in a tree view. The constructor runs init_comp, which fills the shared DataSet through OleDb
' when TypeOfVersion is "0" or through SqlClient when it is "1". The heading comes from the first
' row, and each row becomes one tree node with its own icon. Any mouse button pressed on a node
' also selects and focuses it.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmShowDevProg
    Inherits Computers_Keeper.parent

    Private c As New OleDbConnection
    Private da As New OleDbDataAdapter
    Private cm As OleDbCommandBuilder
    Private ds As New DataSet
    Private dr, dr1 As DataRow

    Private cSQL As SqlConnection
    Private daSQL As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder

    Dim iml1 As New ImageList
    Dim mySelectedNode As TreeNode = Nothing

    Sub New()
        MyBase.New()
        InitializeComponent()

        init_comp()

    End Sub

    Private Sub init_comp()

        ' OleDb binds parameters by position to the "?" placeholder, so the parameter name given
        ' here does not matter; only the order does.
        If TypeOfVersion = "0" Then

            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblImportDevProg where fldKodImportMag=?", c)
            da.SelectCommand.Parameters.AddWithValue("@kod", If(StrKodImportMag, ""))
            cm = New OleDbCommandBuilder(Me.da)
            da.Fill(ds, "tblImportDevProg")

        End If

        If TypeOfVersion = "1" Then


            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblImportDevProg where fldKodImportMag=@kod", cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@kod", If(StrKodImportMag, ""))
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblImportDevProg")


        End If

        trv1.ImageList = iml1
        Dim str As String = ""

        If ds.Tables("tblImportDevProg").Rows.Count > 0 Then
            ' The heading is built only from the first row's fldDev and fldImp flags.
            dr = ds.Tables("tblImportDevProg").Rows(0)

            If dr("fldDev") = True Then
                str += "Устройства "
            Else
                str += "Программы "
            End If

            If dr("fldImp") = True Then
                str += "не найденные в импорте "
            Else
                str += "отсутствующие в импорте "
            End If

            Label1.Text = str

            For Each dr In ds.Tables("tblImportDevProg").Rows
                ' Each row's icon bytes are added to iml1, so the new image's index is Count - 1.
                ' That index serves as both the normal and the selected image of the node.
                Dim ms As New IO.MemoryStream(CType(dr("fldIcoTypeI"), Byte()))
                iml1.Images.Add(Image.FromStream(ms))
                Dim nodex As TreeNode
                If dr("fldDev") = True Then
                    ' A device node shows its type, its model in parentheses and its serial
                    ' number. A program node shows only its name.
                    nodex = New TreeNode(dr("fldNameTypeI").ToString.Trim + " ( " + dr("fldNameModelI").ToString.Trim + " ) " + " сер.№ " + dr("fldSerNomI"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                Else
                    nodex = New TreeNode(dr("fldNameProgI"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                End If
                trv1.Nodes.Add(nodex)

            Next
        End If

    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' получаем узел под курсором
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)
        If (mySelectedNode IsNot Nothing) Then
            ' устанавливаем выделенным узлом
            trv1.SelectedNode = mySelectedNode
            ' переносим на него фокус ввода
            trv1.Select()

        End If
    End Sub
End Class
