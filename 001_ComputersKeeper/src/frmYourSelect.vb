' Loads the devices whose codes are in Arr_Motion (K_Motion of them), joined with their type,
' model and state rows, into one DataSet. It uses OleDb when TypeOfVersion is "0" and SqlClient
' when it is "1". The rows are then shown as a tree nested by parent code, each node with its
' model icon. Three menu handlers copy the codes of checked top-level nodes back into Arr_Motion
' and K_Motion, then open a modal form that reads them.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmYourSelect

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Holds the OR-joined device-code condition, built once in init_comp and placed inside the
    ''' WHERE clause of both queries.
    ''' </summary>
    Dim s_d As String = ""
    Dim i As Integer
    Dim iml1 As New ImageList()
    Dim odc1 As SqlConnection
    Dim sdaSQLDevice As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder
    'access
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    Dim ds As New DataSet
    Dim dr, dr1 As DataRow

    'sql
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder

    ''' <summary>
    ''' Replaced by the result of GlobAccess in init_comp; only element 0 is read, and the tree is
    ''' filled only when it is True.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    'for work with ininograndtree
    Dim mySel As TreeNode = Nothing

    Private Sub init_comp()
        ArrGlF1 = GlobAccess("tblDevice")
        trv1.ImageList = iml1

        'UPDATED 10.09.2011
        'for this motion only receiving of components

        If Kod_Form = "3" Then
            MenuItem1.Visible = False
        End If




        Select Case Kod_S
            Case "1"
            Case "2"
                MenuItem1.Visible = False
        End Select

        ' With K_Motion = 3 and TypeOfVersion "1", this yields "fldKodDevice=@p0 OR ...=@p1 OR
        ' ...=@p2". When K_Motion is 0, s_d stays empty.
        If K_Motion > 0 Then
            For i = 0 To K_Motion - 1
                If TypeOfVersion = "1" Then
                    s_d &= " tblDevice.fldKodDevice=@p" & i & " "
                Else
                    ' OleDb uses positional "?" markers, so the parameters added below are bound
                    ' by order and their names are ignored.
                    s_d &= " tblDevice.fldKodDevice=? "
                End If
                ' Adds OR between terms but not after the last one.
                If K_Motion > 1 And i < K_Motion - 1 Then
                    s_d &= " OR "
                End If
            Next
        End If

        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select " _
            & "tblSprState.fldR, " _
            & "tblSprState.fldG, " _
            & "tblSprState.fldB, " _
            & "tblSprState.fldColor, " _
            & "tblDevice.*, " _
            & "tblSprType.*, " _
            & "tblSprModel.* " _
            & "from tblDevice, tblSprType, tblSprModel, tblSprState " _
            & "where tblDevice.fldKodType=tblSprType.fldKodType " _
            & "and tblDevice.fldKodModel=tblSprModel.fldKodModel " _
            & "and tblDevice.fldKodState=tblSprState.fldKodState " _
            & "and ( " & s_d & " ) ", c)
            For i = 0 To K_Motion - 1
                ' Appending "" turns each code into a string before binding.
                da.SelectCommand.Parameters.AddWithValue("@p" & i, Arr_Motion(i) & "")
            Next
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds)
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select " _
            & "tblSprState.fldR, " _
            & "tblSprState.fldG, " _
            & "tblSprState.fldB, " _
            & "tblSprState.fldColor, " _
            & "tblDevice.*, " _
            & "tblSprType.*, " _
            & "tblSprModel.* " _
            & "from tblDevice, tblSprType,tblSprModel, tblSprState " _
            & "where tblDevice.fldKodType=tblSprType.fldKodType " _
            & "and tblDevice.fldKodModel=tblSprModel.fldKodModel " _
            & "and tblDevice.fldKodState=tblSprState.fldKodState " _
            & "and ( " & s_d & " ) ", cSQL)
            For i = 0 To K_Motion - 1
                daSQL.SelectCommand.Parameters.AddWithValue("@p" & i, Arr_Motion(i) & "")
            Next
            cmSQL = New SqlCommandBuilder(daSQL)
            ' This path names the table "tblDevice" while the OleDb fill uses the default name, so
            ' later code reads the table as Tables(0) to work with both.
            daSQL.Fill(ds, "tblDevice")
        End If

        'Enabled menu_---------------
        If ArrGlF1(0) Then 'sprav device
            add_dev()
        End If
    End Sub

    Private Sub add_dev()
        If ds.Tables(0).Rows.Count > 0 Then
            trv1.Nodes.Clear()
            ' "xxx" is the parent code of root rows, so devices whose fldKodDevice1 equals "xxx"
            ' become top-level nodes.
            add_compl(Nothing, "xxx")
        Else
            trv1.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds the tree depth-first. It selects the rows whose fldKodDevice1 equals fexp, sorted by
    ''' type name and then model name. It recurses with each row's fldKodDevice, then attaches the
    ''' finished node to t, or to the tree root when t is Nothing.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String)
        Dim drs As DataRow()
        Dim f, s As String
        Dim bytes(1500) As Byte

        f = "fldKodDevice1 = '" & Trim(fexp) & "'"
        s = "fldNameType, fldNameModel"
        drs = ds.Tables(0).Select(f, s, DataViewRowState.CurrentRows)

        If drs.Length > 0 Then
            ' dr is a class field, so the recursive call overwrites it. Nothing in this iteration
            ' reads dr after that call.
            For Each dr In drs
                Dim sn As New MDev()

                sn.SetString(dr)
                ' Adds one image per node, even for repeated models, so the node's image index is
                ' always the last list position.
                iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))
                sn.ImageIndex = iml1.Images.Count - 1
                sn.SelectedImageIndex = iml1.Images.Count - 1


                add_compl(sn, dr("fldKodDevice"))

                If t Is Nothing Then
                    trv1.Nodes.Add(sn)
                Else
                    t.Nodes.Add(sn)
                End If
            Next
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        'add to arrival_order
        Dim cnt As Integer = 0
        Dim node As TreeNode
        ' Only top-level nodes are counted; checked child nodes are ignored here and below.
        For Each node In trv1.Nodes
            If node.Checked Then
                cnt += 1
            End If
        Next
        If cnt > 0 Then
            Dim i As Integer = 0
            Dim md As MDev
            ' Overwrites the shared selection so the dialog sees only the checked root devices,
            ' stored from index 0.
            K_Motion = cnt
            ' Casting to MDev is valid because add_compl adds only MDev nodes.
            For Each md In trv1.Nodes
                If md.Checked Then
                    Arr_Motion(i) = md.KodDevice
                    i += 1
                End If
            Next

            Dim fa As New frmArrivalOrder()
            fa.ShowDialog(Me)
            ' ShowDialog blocks, so this reset runs only after the dialog closes.
            Kod_Motion = ""
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        'add to arrival_demand
        Dim cnt As Integer = 0
        Dim node As TreeNode
        For Each node In trv1.Nodes
            If node.Checked Then
                cnt += 1
            End If
        Next
        If cnt > 0 Then
            Dim i As Integer = 0
            Dim md As MDev
            K_Motion = cnt
            For Each md In trv1.Nodes
                If md.Checked Then
                    Arr_Motion(i) = md.KodDevice
                    i += 1

                End If
            Next
            ' "0" here and "1" in MenuItem3 are the only difference between the two demand dialogs
            ' opened from this form.
            StrKodDemand = "0"
            Dim fa As New frmArrivalDemand()
            fa.ShowDialog(Me)
            Kod_Motion = ""
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        'add to arrival_demand_spec
        Dim cnt As Integer = 0
        Dim node As TreeNode
        For Each node In trv1.Nodes
            If node.Checked Then
                cnt += 1
            End If
        Next
        If cnt > 0 Then
            Dim i As Integer = 0
            Dim md As MDev
            K_Motion = cnt
            For Each md In trv1.Nodes
                If md.Checked Then
                    Arr_Motion(i) = md.KodDevice
                    i += 1

                End If
            Next
            StrKodDemand = "1"
            Dim fa As New frmArrivalDemand()
            fa.ShowDialog(Me)
            Kod_Motion = ""
            ' Restores "0" after the dialog so later users of StrKodDemand see the default.
            StrKodDemand = "0"
        End If
    End Sub


    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Selects the node under the pointer on any mouse button, so a right-click also changes
        ' the selection before the menu handlers run.
        mySel = trv1.GetNodeAt(e.X, e.Y)

        If Not mySel Is Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If
    End Sub
End Class
