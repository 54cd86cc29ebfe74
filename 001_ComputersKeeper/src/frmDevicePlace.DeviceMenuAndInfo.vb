' Runs the context-menu commands and place info panel of a form with two trees. In trv1 the
' selected node's Tag is used as a place key, and in trv2 each node's Tag is used as a device key.
' Most handlers copy keys from the selected nodes into shared variables such as strKodDevice and
' strKodPlace, set the rest to "xxx", open a modal dialog and read flags such as enable_Device or
' enable_Depot once it closes. Moving a device to a person or depot walks the selected top-level
' trv2 node and all its descendants, and rewrites each device row through sdaSelectDevice.
' Filtered queries append a WHERE clause and parameter to an adapter's SelectCommand, then put
' both back after Fill.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Public Class frmDevicePlace
	Inherits parent
	''' <summary>
	''' Node found under the pointer by the last mouse press on trv1, or Nothing when the press
	''' missed every node.
	''' </summary>
	Dim mySel As TreeNode
	Dim s1, s2, s4, s5, s6, s7, s8, s9, s10, s11 As String
	''' <summary>
	''' Every write-back through update_table in this file checks fff first. When it is False, edits
	''' and deletions stay only in the in-memory dataset.
	''' </summary>
	Dim fff As Boolean

	''' <summary>
	''' Each adapter fills the typed dataset declared beside it. sdaMotion and sdaSprPlace have
	''' their SelectCommand changed for a single Fill and restored afterwards, so later fills run
	''' the stored query again.
	''' </summary>
	Friend WithEvents sdaSprPlace As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_DevicePlace1 As Computers_Keeper.ds_DevicePlace
	Friend WithEvents sdaSelectDevice As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_SelectDevicePlaceM1 As Computers_Keeper.ds_SelectDevicePlaceM
	Friend WithEvents item2 As System.Windows.Forms.MenuItem
	Friend WithEvents item_showprog As System.Windows.Forms.MenuItem
	Friend WithEvents sdaMotion As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_DevicePlaceMotion1 As Computers_Keeper.ds_DevicePlaceMotion
	Friend WithEvents sdaProgramms As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_ProgrammsPlace1 As Computers_Keeper.ds_ProgrammsPlace
	Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_HistoryPlace1 As Computers_Keeper.ds_HistoryPlace
	Friend WithEvents sdaDomain As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents Ds_SeleDomain1 As Computers_Keeper.ds_SeleDomain
	Friend WithEvents trv1 As System.Windows.Forms.TreeView
	Friend WithEvents txtAdr As System.Windows.Forms.TextBox
	Friend WithEvents txtName As System.Windows.Forms.TextBox
	Friend WithEvents txtHar As System.Windows.Forms.TextBox
	Friend WithEvents txtNetName As System.Windows.Forms.TextBox
	Friend WithEvents btnPeople As System.Windows.Forms.Button
	Friend WithEvents txtDomain As System.Windows.Forms.TextBox
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents trv2 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' One command object reused for the device delete checks. Only CommandText changes between
    ''' runs, so every statement keeps the fldKodDevice parameter value set first.
    ''' </summary>
    Friend WithEvents del As System.Data.OleDb.OleDbCommand


	Private Sub item_People_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_People.Click
		' Only a top-level trv2 node can be moved. A child node gets the s1 message, because
		' children move together with their top-level node.
		If Not trv2.SelectedNode Is Nothing Then
			If IsNothing(trv2.SelectedNode.Parent) Then
				' The person key and flag are reset before the dialog, so a value left by an
				' earlier dialog is not taken as a new choice.
				strKodPeople = "xxx"
				enable_SelectPeople = False
				strTextPeople = ""
				Dim A As New frmShowPeople
				A.ShowDialog(Me)
				If enable_SelectPeople Then
                    ' The move is skipped when the chosen person key equals the Tag of the node
                    ' selected in trv1.
                    If trv1.SelectedNode.Tag <> strKodPeople Then
                        ' History is recorded before the rows change, and strKodDevice is set only
                        ' while frmPlacing is open, then set back to "xxx".
                        addHistoryPlace(trv2.SelectedNode.Tag, strKodPeople)
                        strKodDevice = trv2.SelectedNode.Tag
                        Dim F As New frmPlacing
                        F.ShowDialog(Me)
                        strKodDevice = "xxx"
                        ' moveOnPeople reads the selected node's subtree, so it must run before
                        ' Remove detaches that node from trv2.
                        moveOnPeople(trv2.SelectedNode, strKodPeople)
                        trv2.SelectedNode.Remove()
                    End If
				End If
				enable_SelectPeople = False
				trv1.Select()
			Else
				MsgBox(s1, MsgBoxStyle.Exclamation, s2)
			End If
		End If
	End Sub
	''' <summary>
	''' Walks depth-first: the node's own device row first, then each child in order. A device with
	''' two child nodes, each with one child, gives five updateTblPeople calls, all with the same
	''' person key k.
	''' </summary>
	Private Sub moveOnPeople(ByVal t As TreeNode, ByVal k As String)
        updateTblPeople(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For j As Integer = 0 To t.GetNodeCount(False) - 1
                moveOnPeople(t.Nodes(j), k)
            Next
        End If
	End Sub
	Private Sub updateTblPeople(ByVal kodDevice As String, ByVal kodPeople As String)
        ' The table is cleared before each Fill so that only rows for this device key are present.
        ' Otherwise rows from an earlier device in the same walk would remain.
        Ds_SelectDevicePlaceM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
        If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
            ' The edited row is the current row of the binding manager for tblDevice. The device
            ' is assigned to the person, and its place and depot codes are set to "xxx". When no
            ' row matches the key, nothing changes.
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPeople = kodPeople
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPlace = "xxx"
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodDepot = "xxx"
            If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If
	End Sub


	Private Sub item_Depot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_Depot.Click
		If Not trv2.SelectedNode Is Nothing Then
			' Same top-level rule as the move to a person. enable_Depot is read after the dialog
			' and set back to False only when a move took place.
			If IsNothing(trv2.SelectedNode.Parent) Then
				strKodDepot = "xxx"
				Dim A As New frmSeleDepot
				A.ShowDialog(Me)
				If enable_Depot Then
					addHistoryPlace(trv2.SelectedNode.Tag, strKodDepot)
					strKodDevice = trv2.SelectedNode.Tag
					Dim F As New frmPlacing
					F.ShowDialog(Me)
					strKodDevice = "xxx"
					moveOnDepot(trv2.SelectedNode, strKodDepot)
					trv2.SelectedNode.Remove()
					trv1.Select()
					enable_Depot = False
				End If
			Else
				MsgBox(s1, MsgBoxStyle.Exclamation, s2)
			End If
		End If
	End Sub

	Private Sub moveOnDepot(ByVal t As TreeNode, ByVal k As String)
		' Same depth-first walk as moveOnPeople. Each visited device gets the depot key, and its
		' person and place codes become "xxx".
		updateTblDepot(t.Tag, k)
		If t.GetNodeCount(False) > 0 Then
			For j As Integer = 0 To t.GetNodeCount(False) - 1
				moveOnDepot(t.Nodes(j), k)
			Next
		End If
	End Sub
	Private Sub updateTblDepot(ByVal kodDevice As String, ByVal kodDepot As String)
        ' Mirrors updateTblPeople, but fldKodDepot receives the key and the other two codes are
        ' set to "xxx".
        Ds_SelectDevicePlaceM1.tblDevice.Clear()
        sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = kodDevice
        sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
        If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPeople = "xxx"
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodPlace = "xxx"
            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).fldKodDepot = kodDepot
            If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")
        End If
	End Sub


	Private Sub item_Details_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_Details.Click
		Det_Add = True
		det()
	End Sub

    ''' <summary>
    ''' Fills the shared variables that frmDetailsDevice reads. With no trv2 selection the device
    ''' key is "xxx" and the text is empty_Dev. Afterwards enable_Add leads to add_device, and
    ''' otherwise enable_Device renames the selected trv2 node to strTextDevice.
    ''' </summary>
    Private Sub det()
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            strTextDevice = trv2.SelectedNode.Text
        Else
            strKodDevice = "xxx"
            strTextDevice = empty_Dev
        End If

        ' The place comes from the trv1 selection, and the person and depot codes become "xxx".
        ' The two result flags are cleared so only what the dialog sets is seen.
        strKodPlace = trv1.SelectedNode.Tag
        strKodPeople = "xxx"
        strKodDepot = "xxx"
        enable_Device = False
        enable_Add = False
        Dim F As New frmDetailsDevice
        F.ShowDialog(Me)
        If enable_Add Then
            add_device()
        ElseIf enable_Device Then
            trv2.SelectedNode.Text = strTextDevice
        End If
        enable_Device = False
    End Sub

	Private Sub ContextMenu2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu2.Popup
		' Both items start hidden and are shown only for a trv1 node with at least three
		' ancestors. For example, in root > a > b > c the items show for c but not for b.
		' item2_Click, item_showprog_Click and Button1_Click repeat the same depth test.
		item2.Visible = False
        item_showprog.Visible = False
		If Not trv1.SelectedNode Is Nothing Then
			If Not trv1.SelectedNode.Parent Is Nothing Then
				If Not trv1.SelectedNode.Parent.Parent Is Nothing Then
					If Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing Then
                        item2.Visible = True
                        item_showprog.Visible = True
					End If
				End If
			End If
		End If
	End Sub

	Private Sub item2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item2.Click
		If Not trv1.SelectedNode Is Nothing Then
			If Not trv1.SelectedNode.Parent Is Nothing Then
				If Not trv1.SelectedNode.Parent.Parent Is Nothing Then
					If Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing Then
                        kod_show = 1
                        type_Move = 3
                        strKodPeople = "xxx"
                        strKodDevice = "xxx"
                        strKodDepot = "xxx"
                        strKodPlace = trv1.SelectedNode.Tag
                        Ds_DevicePlaceMotion1.Clear()
                        ' The stored query text is saved so it can be restored after this one
                        ' filtered fill.
                        Dim s As String = sdaMotion.SelectCommand.CommandText
                        sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                                    " WHERE tblMotionOutlay.fldKodPlace=?"
                        ' OleDb binds ? placeholders by position, so the parameter name matters
                        ' only to Remove later. Removing it matters because a leftover parameter
                        ' would pass an extra value to the unfiltered query.
                        Dim p As OleDbParameter = sdaMotion.SelectCommand.Parameters.AddWithValue("fldKodPlaceFilter", Trim(strKodPlace))
                        sdaMotion.Fill(Ds_DevicePlaceMotion1)
                        ' If no outlay rows exist for the place, s4 is shown and frmShow never
                        ' opens. kod_show is set back to 0 only when frmShow was opened.
                        If Ds_DevicePlaceMotion1.tblMotionOutlay.Count = 0 Then
                            MsgBox(s4, MsgBoxStyle.Exclamation, s2)
                        Else
                            Dim F As New frmShow
                            F.ShowDialog(Me)
                            kod_show = 0
                        End If
                        sdaMotion.SelectCommand.CommandText = s
                        sdaMotion.SelectCommand.Parameters.Remove(p)
                        Ds_DevicePlaceMotion1.Clear()
                    End If
                End If
			End If
		End If
	End Sub

	Private Sub trv1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
		' Selects the node under the pointer on any mouse button, so a right-click menu works on
		' the node clicked rather than on the earlier selection. A click on empty space leaves the
		' selection unchanged.
		mySel = trv1.GetNodeAt(e.X, e.Y)
		If Not mySel Is Nothing Then
			trv1.SelectedNode = mySel
			trv1.Select()
		End If
	End Sub

	Private Sub Item_showOutlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item_showOutlay.Click
		If Not trv2.SelectedNode Is Nothing Then
            ' Same filtered-query pattern as item2_Click, but keyed by the selected device, and
            ' kod_show and type_Move get their own values.
            kod_show = 3
            type_Move = 5
            strKodDevice = trv2.SelectedNode.Tag
            strKodPeople = "xxx"
            strKodPlace = "xxx"
            strKodDepot = "xxx"
            Ds_DevicePlaceMotion1.Clear()
            Dim s As String = sdaMotion.SelectCommand.CommandText
            sdaMotion.SelectCommand.CommandText = sdaMotion.SelectCommand.CommandText & _
                                                " WHERE tblMotionOutlay.fldKodDevice=?"
            Dim p As OleDbParameter = sdaMotion.SelectCommand.Parameters.AddWithValue("fldKodDeviceFilter", Trim(strKodDevice))
            sdaMotion.Fill(Ds_DevicePlaceMotion1)
            If Ds_DevicePlaceMotion1.tblMotionOutlay.Count = 0 Then
                MsgBox(s4, MsgBoxStyle.Exclamation, s2)
            Else
                Dim ff As New frmShow
                ff.ShowDialog(Me)
                kod_show = 0
            End If
            sdaMotion.SelectCommand.CommandText = s
            sdaMotion.SelectCommand.Parameters.Remove(p)
            Ds_DevicePlaceMotion1.Clear()
        End If
	End Sub


	Private Sub item_showprog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_showprog.Click
		If Not trv1.SelectedNode Is Nothing Then
			If Not trv1.SelectedNode.Parent Is Nothing Then
				If Not trv1.SelectedNode.Parent.Parent Is Nothing Then
					If Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing Then
						strKodPlace = trv1.SelectedNode.Tag
						strKodPeople = "xxx"
						Ds_ProgrammsPlace1.Clear()
						' Loads the programs for the selected place. If none exist,
						' frmShowProgramms still opens after the user confirms the s5 question
						' with OK. The dataset is cleared after the dialog closes either way.
						sdaProgramms.SelectCommand.Parameters("fldKodPlace").Value = strKodPlace
                        sdaProgramms.Fill(Ds_ProgrammsPlace1)
						If Ds_ProgrammsPlace1.tblProgramms.Count = 0 Then
							If MsgBox(s5, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
								Dim f As New frmShowProgramms
								f.ShowDialog(Me)
							End If
						Else
							Dim f As New frmShowProgramms
							f.ShowDialog(Me)
						End If
                        Ds_ProgrammsPlace1.Clear()
                    End If
				End If
			End If
		End If
	End Sub

	Private Sub item_history_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles item_history.Click
		If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            Ds_HistoryPlace1.Clear()
            ' Same flow as the programs command: the service history is loaded for the selected
            ' device. When it is empty, frmShowHistoryService opens only if the user answers OK to
            ' s6.
            sdaHistory.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            sdaHistory.Fill(Ds_HistoryPlace1)
            If Ds_HistoryPlace1.tblHistoryService.Count = 0 Then
                If MsgBox(s6, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
                    Dim ff As New frmShowHistoryService
                    ff.ShowDialog(Me)
                End If
            Else
                Dim ff As New frmShowHistoryService
                ff.ShowDialog(Me)
            End If
            Ds_HistoryPlace1.Clear()
        End If
	End Sub


	Private Sub itemHistoryMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click
		If Not trv2.SelectedNode Is Nothing Then
			' A non-empty result from tblCommand1 is taken to mean at least one history row
			' exists. Single quotes in the Tag are doubled for the SQL literal, so a tag O'K
			' becomes 'O''K'. Appending "" turns a Nothing Tag into an empty string.
			If tblCommand1("select top 1 fldKodMove FROM tblHistoryMove where fldKodDevice='" & Replace(CStr(trv2.SelectedNode.Tag) & "", "'", "''") & "' ") <> "" Then
				strKodDevice = trv2.SelectedNode.Tag
				Dim ff As New frmShowHistoryMove
				ff.ShowDialog(Me)
			Else
				MsgBox(s7, MsgBoxStyle.Information, s2)
			End If
		End If
	End Sub

	''' <summary>
	''' Fills the info panel from the place row for the trv1 selection. The row is left in
	''' Ds_DevicePlace1 because btnPeople_Click reads row 0 of it. When no row matches, the text
	''' boxes keep their earlier contents and btnPeople stays disabled.
	''' </summary>
	Private Sub add_inf()
        Ds_DevicePlace1.tblSprPlace.Clear()
        Dim s As String = sdaSprPlace.SelectCommand.CommandText
        ' A temporary filter with a positional parameter. The original text and parameter list are
        ' restored right after Fill, so later fills of sdaSprPlace are unfiltered.
        sdaSprPlace.SelectCommand.CommandText = s + " where fldKodPlace=?"
        Dim p As OleDbParameter = sdaSprPlace.SelectCommand.Parameters.AddWithValue("fldKodPlaceFilter", CStr(trv1.SelectedNode.Tag) & "")
        sdaSprPlace.Fill(Ds_DevicePlace1)
        sdaSprPlace.SelectCommand.CommandText = s
        sdaSprPlace.SelectCommand.Parameters.Remove(p)

        btnPeople.Enabled = False

        If Ds_DevicePlace1.tblSprPlace.Count > 0 Then
            txtName.Text = Ds_DevicePlace1.tblSprPlace(0).fldName
            txtHar.Text = Ds_DevicePlace1.tblSprPlace(0).fldHar
            txtNetName.Text = Ds_DevicePlace1.tblSprPlace(0).fldNetName
            txtAdr.Text = Ds_DevicePlace1.tblSprPlace(0).fldAdr
            txtNote.Text = Ds_DevicePlace1.tblSprPlace(0).fldNote


            Ds_SeleDomain1.tblDomain.Clear()
            ' Looks up the domain name by the place's domain key. A missing domain leaves the box
            ' empty, and the table is cleared after use.
            sdaDomain.SelectCommand.Parameters("fldKodDomain").Value = Ds_DevicePlace1.tblSprPlace(0).fldKodDomain
            sdaDomain.Fill(Ds_SeleDomain1)
            If Ds_SeleDomain1.tblDomain.Count > 0 Then
                txtDomain.Text = Ds_SeleDomain1.tblDomain(0).fldName
            Else
                txtDomain.Text = ""
            End If
            Ds_SeleDomain1.tblDomain.Clear()

            Ds_SeleDomain1.tblSprPeople.Clear()
            sdaPeople.SelectCommand.Parameters("fldKodPlace").Value = Ds_DevicePlace1.tblSprPlace(0).fldKodPlace
            sdaPeople.Fill(Ds_SeleDomain1)
            ' btnPeople is enabled only when people rows exist for the place and the place's
            ' person code, trimmed, is not "xxx". The VB And operator evaluates both sides.
            If (Ds_SeleDomain1.tblSprPeople.Count > 0) And (Trim(Ds_DevicePlace1.tblSprPlace(0).fldKodPeople) <> "xxx") Then
                btnPeople.Enabled = True
            Else
                btnPeople.Enabled = False
            End If

            Ds_SeleDomain1.tblSprPeople.Clear()

        End If
	End Sub

	''' <summary>
	''' Empties every info box and disables btnPeople, the same state add_inf sets up before it
	''' loads a place.
	''' </summary>
	Private Sub txtclear()
		txtName.Text = ""
		txtHar.Text = ""
		txtNetName.Text = ""
		txtAdr.Text = ""
		txtNote.Text = ""
		txtDomain.Text = ""
		btnPeople.Enabled = False
	End Sub


	Private Sub btnPeople_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeople.Click
        ' Relies on add_inf having left a place row at index 0. btnPeople is enabled only in that
        ' case.
        strKodPeople = Ds_DevicePlace1.tblSprPlace(0).fldKodPeople
        Dim F As New frmDevicePeople
        F.ShowDialog(Me)
        trv1.Select()
	End Sub

	Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
		If Not trv2.SelectedNode Is Nothing Then
			strKodDevice = trv2.SelectedNode.Tag
			Dim F As New repo_SeleDevice
			F.ShowDialog(Me)
		End If
	End Sub

	Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
		If Not trv2.SelectedNode Is Nothing Then
			' Copies the Tags of trv2's top-level nodes into Arr_Motion and records how many in
			' K_Motion. Child nodes are not included.
			K_Motion = trv2.GetNodeCount(False)
			For j As Integer = 0 To K_Motion - 1
				Arr_Motion(j) = trv2.Nodes(j).Tag
			Next
			Kod_S = "2"
            Kod_Form = "2"
			Dim F As frmYourSelect = New frmYourSelect
			F.ShowDialog(Me)
		End If
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		If Not trv1.SelectedNode Is Nothing Then
			If Not trv1.SelectedNode.Parent Is Nothing Then
				If Not trv1.SelectedNode.Parent.Parent Is Nothing Then
					If Not trv1.SelectedNode.Parent.Parent.Parent Is Nothing Then
						' The trimmed network name is passed through n_Comp only while frmShowCfk
						' is open, and is then set back to empty.
						n_Comp = txtNetName.Text.Trim
						Dim frm As New frmShowCfk
						frm.ShowDialog(Me)
						n_Comp = ""
					End If
				End If
			End If
		End If

	End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If Not trv2.SelectedNode Is Nothing Then
            ' Only a leaf device can be deleted. A node with children gets s9, and a device key
            ' with no row in tblDevice gets s8.
            If trv2.SelectedNode.GetNodeCount(False) = 0 Then
                Ds_SelectDevicePlaceM1.tblDevice.Clear()
                sdaSelectDevice.SelectCommand.Parameters("fldKodDevice").Value = Trim(trv2.SelectedNode.Tag)
                sdaSelectDevice.Fill(Ds_SelectDevicePlaceM1)
                If Ds_SelectDevicePlaceM1.tblDevice.Count > 0 Then
                    del.CommandText = "SELECT * FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
                    del.Parameters.Item("fldKodDevice").Value = Trim(trv2.SelectedNode.Tag)
                    If del.Connection.State = ConnectionState.Closed Then
                        del.Connection.Open()
                    End If
                    ' ExecuteScalar returns Nothing when the SELECT finds no outlay row, and only
                    ' then is deletion offered. Any outlay row for the device leads to s10
                    ' instead.
                    If del.ExecuteScalar Is Nothing Then
                        If MsgBox(s11, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
                            ' Deletes the current tblDevice row and ends the binding edit so the
                            ' deletion is committed to the table before the write-back.
                            Ds_SelectDevicePlaceM1.tblDevice(BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").Position).Delete()
                            BindingContext(Ds_SelectDevicePlaceM1, "tblDevice").EndCurrentEdit()
                            If fff Then update_table(Ds_SelectDevicePlaceM1, sdaSelectDevice, "tblDevice", "fldKodDevice")

                            ' The three DELETE statements reuse the device parameter value set
                            ' earlier. Before each run the connection is opened if it is closed.
                            del.CommandText = "DELETE FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
                            If del.Connection.State = ConnectionState.Closed Then
                                del.Connection.Open()
                            End If
                            If del.ExecuteNonQuery = 0 Then

                            End If

                            ' s holds the tblMotionOutlay DELETE text at this point, so that text
                            ' is what del keeps once the loop of statements finishes.
                            Dim s As String = del.CommandText
                            del.CommandText = "DELETE FROM tblHistoryService WHERE fldKodDevice=?"
                            If del.Connection.State = ConnectionState.Closed Then
                                del.Connection.Open()
                            End If
                            If del.ExecuteNonQuery = 0 Then

                            End If

                            del.CommandText = "DELETE FROM tblHistoryMove WHERE fldKodDevice=?"
                            If del.Connection.State = ConnectionState.Closed Then
                                del.Connection.Open()
                            End If
                            If del.ExecuteNonQuery = 0 Then

                            End If
                            del.CommandText = s

                            ' The tree node is removed only after the user confirms and the
                            ' deletes have run, so cancelling leaves the tree as it was.
                            trv2.SelectedNode.Remove()
                        End If
                    Else
                        MsgBox(s10, MsgBoxStyle.Exclamation, s2)
                    End If
                Else
                    MsgBox(s8, MsgBoxStyle.Exclamation, s2)
                End If
                Ds_SelectDevicePlaceM1.tblDevice.Clear()
            Else
                MsgBox(s9, MsgBoxStyle.Exclamation, s2)
            End If
            trv2.Select()
        End If
    End Sub

	''' <summary>
	''' Sets the same device variables as det and opens frmDetailsDevice, but it does not touch the
	''' place, person or depot variables and has no add path. enable_Device is cleared both before
	''' and after the dialog.
	''' </summary>
	Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not trv2.SelectedNode Is Nothing Then
			strKodDevice = trv2.SelectedNode.Tag
			strTextDevice = trv2.SelectedNode.Text
		Else
			strKodDevice = "xxx"
			strTextDevice = empty_Dev
		End If
		enable_Device = False

		Dim F As New frmDetailsDevice
		F.ShowDialog(Me)
		If enable_Device Then

		End If
		enable_Device = False
	End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The tree is hidden while every node expands and then shown, so it is drawn once instead
        ' of as each node opens. Button2_Click does the same for collapsing.
        trv1.Hide()
        trv1.ExpandAll()
        trv1.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.Hide()
        trv1.CollapseAll()
        trv1.Show()
    End Sub
End Class
