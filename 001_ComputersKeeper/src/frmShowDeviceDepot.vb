' Lets the user pick a device from a storage depot and hands its code back to the caller. The
' constructor picks OleDb or SqlClient by TypeOfVersion and fills the shared DataSet with the
' depots that hold devices, hiding depots listed for the user's group unless the group is the
' admin one. It then lists those depots in trv2. Selecting a depot reloads tblDevice for it and
' rebuilds trv3 as a parent/child hierarchy. The context menu item stores the chosen device code
' in strKodDevice, sets enable_DeviceDepot and closes the form.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbType

Public Class frmShowDeviceDepot
    Inherits parent

    ''' <summary>
    ''' Set by the MouseDown handlers so a click with any button, including the right one, selects
    ''' the node under the cursor before the context menu opens.
    ''' </summary>
    Dim mySelectedNode As TreeNode = Nothing
    Dim mySelectedNode1 As TreeNode = Nothing

    '--------------string Constant-------------------
    Private s_snn As String = " сн № "
    Private s_inn As String = " ин № "
    Private s1 As String = "На складе нет устройств."
    Private s2 As String = "Внимание ..."
    ''' <summary>
    ''' Shown by MenuItem1_Click when the selected device's SRas flag is False.
    ''' </summary>
    Private s3 As String = "Устройство не допускает расходников."

    Dim odc1 As SqlConnection
    Dim sdaSQLDevice As SqlDataAdapter
    Dim cb1 As SqlCommandBuilder

    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim da1 As OleDbDataAdapter
    Dim daGrDepot As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    Dim cm1 As OleDbCommandBuilder
    Dim cmGrDepot As OleDbCommandBuilder

    ''' <summary>
    ''' Shared by both database branches; it holds tblGrDepot, tblSprDepot and tblDevice.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    Dim dr As DataRow, dr1 As DataRow

    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim daSQL1 As SqlDataAdapter
    Dim daSQLGrDepot As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder
    Dim cmSQL1 As SqlCommandBuilder
    Dim cmSQLGrDepot As SqlCommandBuilder

    Dim iml As ImageList = New ImageList
    Dim iml1 As ImageList = New ImageList

    ''' <summary>
    ''' Filled by GlobAccess; only element 0 of each is read here, and it decides whether the depot
    ''' tree and the device tree are filled at all.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean, ArrGlF2(3) As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        ArrGlF1 = GlobAccess("tblSprDepot")
        ArrGlF2 = GlobAccess("tblDevice")

        ' iml holds one image at index 0 for every depot node, while iml1 grows with one image per
        ' device node.
        iml.Images.Add(pct.Image)
        trv2.ImageList = iml
        trv3.ImageList = iml1

        Dim drGr As DataRow
        Dim SRasp As String = ""

        '-------------------Use  OleDb------------------------------------
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            '------------include condition for use applitation----------
            If NameGr <> Str_Name_Adm Then
                daGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", c)
                daGrDepot.SelectCommand.Parameters.AddWithValue("@KodGr", "" & KodGr)
                cmGrDepot = New OleDb.OleDbCommandBuilder(daGrDepot)
                daGrDepot.Fill(ds, "tblGrDepot")
                For Each drGr In ds.Tables("tblGrDepot").Rows
                    ' For example, depot codes A and B give " tblSprDepot.fldKodDepot<>'A'  and
                    ' tblSprDepot.fldKodDepot<>'B' "; single quotes inside a code are doubled so
                    ' it stays one literal.
                    SRasp = SRasp + IIf(SRasp <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + drGr("fldKodDepot").ToString().Replace("'", "''") + "' "
                Next
                If SRasp <> "" Then
                    ' The leading " and " lets the whole string be appended after the join
                    ' condition in the query below.
                    SRasp = " and " & SRasp
                End If
            End If
            '-----------------------------------------------------------
            da = New OleDb.OleDbDataAdapter("select distinctrow tblSprDepot.* from tblSprDepot, tblDevice where tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & SRasp & " order by tblSprDepot.fldName", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblSprDepot")

            ' The query is prepared with one positional parameter; trv2_AfterSelect later replaces
            ' its value with the chosen depot code.
            da1 = New OleDb.OleDbDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodDepot=? and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", c)
            da1.SelectCommand.Parameters.AddWithValue("@KodDepot", "" & strKodDepot)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
        End If
        '-----------------------------------------------------------------
        '---------------------Use Sql Server------------------------------
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            '------------include condition for use applitation----------
            If NameGr <> Str_Name_Adm Then
                daSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@KodGr ", cSQL)
                daSQLGrDepot.SelectCommand.Parameters.AddWithValue("@KodGr", "" & KodGr)
                cmSQLGrDepot = New SqlCommandBuilder(daSQLGrDepot)
                daSQLGrDepot.Fill(ds, "tblGrDepot")
                For Each drGr In ds.Tables("tblGrDepot").Rows
                    SRasp = SRasp + IIf(SRasp <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + drGr("fldKodDepot").ToString().Replace("'", "''") + "' "
                Next
                If SRasp <> "" Then
                    SRasp = " and " & SRasp
                End If
            End If
            '------------------------original ver 1.1.0.113---------
            daSQL = New SqlDataAdapter("select tblSprDepot.* from tblSprDepot WHERE (fldKodDepot IN (SELECT fldKodDepot FROM tblDevice where tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & SRasp & "))  order by tblSprDepot.fldName ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprDepot")

            daSQL1 = New SqlDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodDepot=@KodDepot and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", cSQL)
            daSQL1.SelectCommand.Parameters.AddWithValue("@KodDepot", "" & strKodDepot)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
        End If
        '-----------------------------------------------------------------
        If ArrGlF1(0) = True Then
            Dim nd As TreeNode

            For Each dr In ds.Tables("tblSprDepot").Rows
                nd = New TreeNode(dr("fldName"), 0, 0)
                nd.Tag = dr("fldKodDepot")
                trv2.Nodes.Add(nd)
            Next
        End If

        ' Cleared here so the caller sees True only after MenuItem1_Click accepts a device.
        enable_DeviceDepot = False

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        If trv3.SelectedNode IsNot Nothing Then
            ' trv3 only ever receives MDev nodes, which add_compl creates, so this cast matches
            ' every node it can hold.
            With CType(trv3.SelectedNode, MDev)
                If .SRas = True Then
                    strKodDevice = .KodDevice
                    enable_DeviceDepot = True
                    Me.Close()
                Else
                    MsgBox(s3, MsgBoxStyle.Exclamation, s2)
                End If
            End With
        End If

    End Sub

    Private Sub trv2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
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

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' GetNodeCount(False) counts only the top-level nodes, so the item is hidden while no
        ' depot is loaded or the depot has no root devices.
        If trv3.GetNodeCount(False) > 0 Then
            MenuItem1.Visible = True
        Else
            MenuItem1.Visible = False
        End If
    End Sub

    Private Sub trv2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv2.AfterSelect
        '----------------------Clear Tree---------------------------
        trv3.Nodes.Clear()
        ' Images are cleared along with the nodes because add_compl assigns image indexes by
        ' position in iml1.
        iml1.Images.Clear()
        '-----------------------------------------------------------
        '----------------------get Node------------------------------
        If trv2.SelectedNode IsNot Nothing Then

            Dim KodDep As String = trv2.SelectedNode.Tag
            '-----------------------------------------------------------
            If KodDep = "xxx" Then Exit Sub
            Try
                ' Empties the rows of every table in ds, so the Fill below does not pile the new
                ' depot's devices onto the previous one's. Any exception from the clear is
                ' ignored.
                ds.Clear()
            Catch ex As System.Exception
            End Try
            '-------------------Version Встроенная----------------------
            If TypeOfVersion = "0" Then
                da1.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodDepot=? and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                ' Parameters(0) is the single parameter created in init_comp.
                da1.SelectCommand.Parameters(0).Value = "" & KodDep
                da1.Fill(ds, "tblDevice")
            End If
            '-------------------Version Сервер--------------------------
            If TypeOfVersion = "1" Then
                daSQL1.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodDepot=@KodDepot and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState "
                daSQL1.SelectCommand.Parameters(0).Value = "" & KodDep

                daSQL1.Fill(ds, "tblDevice")
            End If
            '----------------------fill Tree---------------------------
            If ArrGlF2(0) = True Then
                Call add_dev()
            End If
            '----------------------------------------------------------
        End If
        '-----------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Starts the recursive build from the rows whose parent code is "xxx", which become the root
    ''' nodes.
    ''' </summary>
    Private Sub add_dev()
        If ds.Tables("tblDevice").Rows.Count > 0 Then
            Call add_compl(Nothing, "xxx")
        Else
            trv3.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds one tree level. It selects the rows whose fldKodDevice1 equals fexp, sorted by type
    ''' name and then model name, and turns each into an MDev node. It then recurses with that row's
    ''' fldKodDevice to attach the row's children. For example, D1 with fldKodDevice1 "xxx" becomes
    ''' a root, and D2 whose fldKodDevice1 equals D1's code ends up under D1. A row whose parent
    ''' code matches no loaded row is never shown. With t Nothing, nodes are added to trv3 itself.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String)
        Dim flt As String
        Dim dr1() As DataRow
        Dim m1(1500) As Byte
        Dim dg As MDev = Nothing

        flt = "fldKodDevice1 = '" & Trim(fexp) & "'"
        Dim sort1 As String = "fldNameType, fldNameModel"

        dr1 = ds.Tables("tblDevice").Select(flt, sort1, DataViewRowState.CurrentRows)

        If dr1.Length > 0 Then
            For Each dr In dr1
                dg = New MDev
                dg.SetString(dr)

                ' Each device turns its model's fldIcoModel bytes into its own image, so the
                ' node's index is the last position in iml1.
                iml1.Images.Add(System.Drawing.Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))


                dg.ImageIndex = iml1.Images.Count - 1
                dg.SelectedImageIndex = iml1.Images.Count - 1


                ' The children are attached to dg before dg itself is placed in the tree.
                Call add_compl(dg, dr("fldKodDevice"))

                If t Is Nothing Then
                    trv3.Nodes.Add(dg)
                Else
                    t.Nodes.Add(dg)
                End If
            Next
        End If
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        trv3.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        trv3.CollapseAll()
    End Sub

    ''' <summary>
    ''' The search in trv3 is handed to seek_InTrv along with the name text box and CheckBox1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Call seek_InTrv(TextBoxName, trv3, CheckBox1)
    End Sub

End Class
