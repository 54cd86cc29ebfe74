' Lets the user manage which depots are linked to one user group, using two tree views. trv1 holds
' the depots that have a tblGrDepot row for the group code, and trv2 holds every other depot from
' tblSprDepot. The constructor fills both lists into one shared DataSet, using either OleDb or
' SqlClient adapters as TypeOfVersion selects. Button1 inserts a link row through the tblGrDepot1
' table and moves the node from trv2 to trv1. Button2 deletes the link row and moves the node
' back, and both buttons act on the node that the MouseDown handlers select under the pointer.
Option Explicit On 

Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmGrDepot
    Inherits Computers_Keeper.parent

    'provider ColeDb
    Private iml1 As New ImageList
    Private iml2 As New ImageList
    Private c As OleDbConnection
    Private da As OleDbDataAdapter
    Private da1 As OleDbDataAdapter
    Private da2 As OleDbDataAdapter
    Private cm As OleDbCommandBuilder
    Private cm1 As OleDbCommandBuilder
    Private cm2 As OleDbCommandBuilder
    ''' <summary>
    ''' Shared by both providers and holds tblGrDepot (linked depots), tblSprDepot (unlinked depots)
    ''' and tblGrDepot1 (staging for new link rows).
    ''' </summary>
    Private ds As New DataSet
    Private dr As DataRow

    'provider SQL
    Private cSQL As SqlConnection
    Private daSQL As SqlDataAdapter
    Private daSQL1 As SqlDataAdapter
    Private daSQL2 As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder
    Private cmSQL1 As SqlCommandBuilder
    Private cmSQL2 As SqlCommandBuilder

    ''' <summary>
    ''' The group code is captured once, when the form is created; every query and new row uses this
    ''' copy, so a later change to StrKodGr does not affect an open form.
    ''' </summary>
    Private StrKodGrF As String = StrKodGr
    Private ArrDepot(100000) As String
    Private mySel, mySel2 As TreeNode

    Public Sub New()
        MyBase.New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        ' Must run after InitializeComponent, because it reads pct1, trv1 and trv2.
        init_comp()
    End Sub

    Private Sub init_comp()
        iml1.Images.Add(pct1.Image)
        iml2.Images.Add(pct1.Image)

        'провайдер OleDb (Access)
        If TypeOfVersion = "0" Then
            'Создание соединения с БД
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select tblGrDepot.fldKodGrDepot, tblGrDepot.fldKodGr, tblSprDepot.* " & _
                                        "from tblGrDepot, tblSprDepot " & _
                                        "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                        "tblGrDepot.fldKodGr=? " & _
                                        "order by tblSprDepot.fldName", c)
            ' If turns a Nothing group code into an empty string before it is bound.
            da.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            ' The command builder lets the adapter generate insert, update and delete commands
            ' from its select statement.
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblGrDepot")

            ' The not exists subquery returns the complement of the first query: depots with no
            ' tblGrDepot row for this group, so each depot lands in one tree only.
            da1 = New OleDbDataAdapter("select tblSprDepot.* " & _
                                       "from tblSprDepot " & _
                                       "where not exists ( " & _
                                       "select * from tblGrDepot " & _
                                       "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                       "tblGrDepot.fldKodGr=? ) " & _
                                       "order by tblSprDepot.fldName", c)
            da1.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprDepot")

            ' Filled only with rows keyed 'xxx', mainly to get the tblGrDepot columns; Button1
            ' clears it and stages one new link row here.
            da2 = New OleDbDataAdapter("select * " & _
                                       "from tblGrDepot " & _
                                       "where fldKodGrDepot='xxx' ", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblGrDepot1")
        End If

        'провайдер SQL
        If TypeOfVersion = "1" Then
            'Создание соединения с БД
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select tblGrDepot.fldKodGrDepot, tblGrDepot.fldKodGr, tblSprDepot.* " & _
                                        "from tblGrDepot, tblSprDepot " & _
                                        "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                        "tblGrDepot.fldKodGr=@KodGr " & _
                                        "order by tblSprDepot.fldName", cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblGrDepot")

            daSQL1 = New SqlDataAdapter("select tblSprDepot.* " & _
                                       "from tblSprDepot " & _
                                       "where not exists ( " & _
                                       "select * from tblGrDepot " & _
                                       "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                       "tblGrDepot.fldKodGr=@KodGr ) " & _
                                       "order by tblSprDepot.fldName", cSQL)
            daSQL1.SelectCommand.Parameters.AddWithValue("@KodGr", If(StrKodGrF, ""))
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprDepot")

            daSQL2 = New SqlDataAdapter("select * " & _
                                       "from tblGrDepot " & _
                                       "where fldKodGrDepot='xxx' ", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblGrDepot1")
        End If

        trv1.ImageList = iml1
        Dim myTr As MTr
        For Each dr In ds.Tables("tblGrDepot").Rows
            myTr = New MTr
            myTr.KodDepot = CStr(dr.Item("fldKodDepot"))
            myTr.SetString(dr)
            myTr.ImageIndex = 0
            myTr.SelectedImageIndex = 0
            ' Tag holds the link row key, which Button2 uses to delete that row.
            myTr.Tag = dr.Item("fldKodGrDepot")
            trv1.Nodes.Add(myTr)
        Next

        trv2.ImageList = iml2
        For Each dr In ds.Tables("tblSprDepot").Rows
            myTr = New MTr
            myTr.KodDepot = CStr(dr.Item("fldKodDepot"))
            myTr.SetString(dr)
            myTr.ImageIndex = 0
            myTr.SelectedImageIndex = 0
            ' Unlinked depots have no link row, so their Tag holds the placeholder 'xxx'.
            myTr.Tag = "xxx"
            trv2.Nodes.Add(myTr)
        Next
    End Sub
    ''' <summary>
    ''' Moves the selected trv2 depot into trv1. It rejects a KodDepot already in trv1, stages and
    ''' saves a new tblGrDepot row, and then rereads that depot with its join columns to build the
    ''' trv1 node.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'добавление склада в список запрещённых
        If trv2.SelectedNode IsNot Nothing Then
            Dim myTr As MTr = CType(trv2.SelectedNode, MTr)

            Dim drNewRow As DataRow
            Dim TrNode As MTr

            'проверка на наличие
            For Each TrNode In trv1.Nodes
                If TrNode.KodDepot = myTr.KodDepot Then
                    MsgBox("Этот склад уже есть в списке.", _
                            MsgBoxStyle.Information, "Внимание ...")
                    Exit Sub
                End If
            Next

            ' Clearing first leaves the new row as the only row in tblGrDepot1.
            ds.Tables("tblGrDepot1").Clear()
            drNewRow = ds.Tables("tblGrDepot1").NewRow
            add_tmp(drNewRow, "fldKodGrDepot")
            'добавляем код группы пользователей, код теку. склада
            drNewRow.Item("fldKodGr") = StrKodGrF
            drNewRow.Item("fldKodDepot") = myTr.KodDepot
            'добавляем строку в таблицу и обновляем
            add_Row(ds, drNewRow, "tblGrDepot1", "fldKodGrDepot")

            'добавляем в таблицу
            If TypeOfVersion = "0" Then
                ' The OleDb call passes an extra True argument that the SqlClient call omits.
                update_table(ds, da2, "tblGrDepot1", "fldKodGrDepot", drNewRow, True, 1)
            End If

            If TypeOfVersion = "1" Then
                update_table(ds, daSQL2, "tblGrDepot1", "fldKodGrDepot", drNewRow, 1)
            End If

            'обновление таблицы при добавлении записи
            ds.Tables("tblGrDepot").Clear()

            'провайдер OleDb (Access)
            If TypeOfVersion = "0" Then
                ' This overwrites the select text and parameter of da, and the adapter keeps this
                ' depot filter after the click. The filter is on fldKodDepot only, not on the
                ' group.
                da.SelectCommand.CommandText = "select tblGrDepot.fldKodGrDepot, tblGrDepot.fldKodGr, tblSprDepot.* " & _
                                        "from tblGrDepot, tblSprDepot " & _
                                        "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                        "tblGrDepot.fldKodDepot=? "
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.Parameters.AddWithValue("@KodDepot", drNewRow.Item("fldKodDepot"))
                da.Fill(ds, "tblGrDepot")
            End If

            'провайдер SQL
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "select tblGrDepot.fldKodGrDepot, tblGrDepot.fldKodGr, tblSprDepot.* " & _
                                        "from tblGrDepot, tblSprDepot " & _
                                        "where tblGrDepot.fldKodDepot=tblSprDepot.fldKodDepot and " & _
                                        "tblGrDepot.fldKodDepot=@KodDepot "
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.Parameters.AddWithValue("@KodDepot", drNewRow.Item("fldKodDepot"))
                daSQL.Fill(ds, "tblGrDepot")
            End If

            ' If the reload finds no row, the node stays in trv2 even though the insert already
            ' ran; otherwise row 0 feeds the new node.
            If ds.Tables("tblGrDepot").Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables("tblGrDepot").Rows(0)
                Dim newTr As New MTr
                newTr.KodDepot = CStr(dr("fldKodDepot"))
                newTr.SetString(dr)
                newTr.ImageIndex = 0
                newTr.SelectedImageIndex = 0
                ' Tag takes the key of the staged row, not a value from the reloaded row.
                newTr.Tag = drNewRow.Item("fldKodGrDepot")
                trv1.Nodes.Add(newTr)

                myTr.Remove()
            End If

            trv1.Select()
        Else
            MsgBox("Вы не выбрали склад.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
    ''' <summary>
    ''' After an OK confirmation, deletes the link row whose key is the selected node's Tag, then
    ''' moves the depot back to trv2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not trv1.SelectedNode Is Nothing Then
            If MsgBox("Данные будут удалены. Вы уверены?", _
                MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = _
                    MsgBoxResult.Ok Then
                tblCommand("delete from tblGrDepot where fldKodGrDepot='" + _
                                    trv1.SelectedNode.Tag + "' ")
                ' A new node is built because a TreeNode cannot belong to two trees at once. Text
                ' is copied by hand because no DataRow is at hand for SetString.
                Dim myTr2 As New MTr
                Dim myTr1 As MTr = CType(trv1.SelectedNode, MTr)
                myTr2.KodDepot = myTr1.KodDepot
                myTr2.Text = myTr1.Text
                myTr2.ImageIndex = 0
                myTr2.SelectedImageIndex = 0
                ' The returned node keeps its old link key as Tag rather than 'xxx'.
                myTr2.Tag = myTr1.Tag
                trv2.Nodes.Add(myTr2)

                trv1.SelectedNode.Remove()
                trv1.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects and focuses the node under the pointer on any mouse button press, so the buttons act
    ''' on it. A press on empty space leaves the current selection unchanged.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        mySel = trv1.GetNodeAt(e.X, e.Y)
        If mySel IsNot Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as trv1_MouseDown, for the list of unlinked depots.
    ''' </summary>
    Private Sub trv2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySel2 = trv2.GetNodeAt(e.X, e.Y)
        If mySel2 IsNot Nothing Then
            trv2.SelectedNode = mySel2
            trv2.Select()
        End If
    End Sub
End Class
