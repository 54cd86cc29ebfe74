' Records one movement-history row for the device whose code is in strKodDevice, and it does this
' when the form closes. Any close, including one through Button1, raises Closing, whose handler
' sets bInClosing and calls add(). add() reads the device through the OLE DB adapters when
' TypeOfVersion is "0", or through SQL Server adapters built on the spot when it is "1". It then
' picks location codes from intTypeMove, saves a tblHistoryMove row and stamps fldUser on it with
' a second UPDATE. All steps share the dataset Ds_AddHistoryMove1, and init_comp gives odc the
' connection string that the version "0" fldUser update uses.
Imports System.Data.SqlClient
Imports System.ComponentModel
Partial Public Class frmAddHistoryMove
    Inherits parent
    ''' <summary>
    ''' Set only by the Closing handler, so that add() does not call Close again while the form is
    ''' already closing.
    ''' </summary>
    Private bInClosing As Boolean

    ''' <summary>
    ''' Switches the captions to English when lang is "2", points odc at S_Con and empties the
    ''' dataset, so add() reads no rows left from an earlier use.
    ''' </summary>
    Private Sub init_comp()
        If lang = "2" Then
            Me.Text = "Record of a history of removals"
            Label2.Text = "Note"
            Button1.Text = "Next >>"
        End If
        odc.ConnectionString = S_Con
        Ds_AddHistoryMove1.Clear()
    End Sub
    ''' <summary>
    ''' Saving happens on close: Close raises Closing, whose handler runs add(), so this button both
    ''' records the move and shuts the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Nothing is written when no device row matches strKodDevice.
    ''' </summary>
    Private Sub add()
        If TypeOfVersion = "0" Then
            sdaDevice.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
            sdaDevice.Fill(Ds_AddHistoryMove1)
        End If
        If TypeOfVersion = "1" Then
            ' The SQL Server path opens its own connection from S_Con1, and odc1 is shared by the
            ' place, people and history adapters and by the fldUser update below.
            odc1 = New SqlConnection(S_Con1)
            sdaSQL = New SqlDataAdapter("SELECT fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKodModel, fldKodSupplier, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldPayNom, fldBillDate, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPrice, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKodLiquidate, fldDatePlacing, fldKodPlacing, fldFioPlacing, fldHistoryProf, fldProf, fldHistoryMove, fldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost, fldRas, fldKompl FROM tblDevice WHERE fldKodDevice = @fldKodDevice", odc1)
            sdaSQL.SelectCommand.Parameters.AddWithValue("@fldKodDevice", strKodDevice)
            ' The command builder derives insert, update and delete commands for this adapter from
            ' its select.
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_AddHistoryMove1, "tblDevice")
        End If

        ' An unknown device code leaves tblDevice empty, so the whole save is skipped and only the
        ' close at the end runs.
        If Ds_AddHistoryMove1.tblDevice.Count > 0 Then
            ' 1 records the device's depot, 2 its place and 3 the person holding it, and the two
            ' unused codes among depot, place and people get the literal "xxx". Any other value
            ' matches no case, so the k fields keep whatever they held before.
            Select Case intTypeMove
                Case 1
                    ' Every device read takes the row at the binding context's current position in
                    ' tblDevice.
                    kDepot = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodDepot
                    ' Firm, shop and site come only from a place or person record, so a depot move
                    ' stores "xxx" for them as well.
                    kPlace = "xxx"
                    kPeople = "xxx"
                    kFirm = "xxx"
                    kShop = "xxx"
                    kSite = "xxx"
                    kDevice = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodDevice
                    kType = 1
                Case 2
                    kDepot = "xxx"
                    kPlace = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPlace
                    kPeople = "xxx"
                    ' Cleared first, so the lookup below reads only this device's place and not
                    ' one left from an earlier call.
                    Ds_AddHistoryMove1.tblSprPlace.Clear()
                    If TypeOfVersion = "0" Then
                        sdaPlace.SelectCommand.Parameters("fldKodPlace").Value = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPlace
                        sdaPlace.Fill(Ds_AddHistoryMove1)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLPlace = New SqlDataAdapter("SELECT fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldName, fldNetName, fldKodDomain, fldOperator, fldNote, fldIconPlace, fldHar, fldAdr FROM tblSprPlace WHERE fldKodPlace = @fldKodPlace", odc1)
                        sdaSQLPlace.SelectCommand.Parameters.AddWithValue("@fldKodPlace", Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPlace)
                        cb2 = New SqlCommandBuilder(sdaSQLPlace)
                        sdaSQLPlace.Fill(Ds_AddHistoryMove1, "tblSprPlace")
                    End If
                    ' When the device's place code finds no record, firm, shop and site fall back
                    ' to "xxx" instead of failing.
                    If Ds_AddHistoryMove1.tblSprPlace.Count > 0 Then
                        kFirm = Ds_AddHistoryMove1.tblSprPlace(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPlace").Position).fldKodFirm
                        kShop = Ds_AddHistoryMove1.tblSprPlace(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPlace").Position).fldKodShop
                        kSite = Ds_AddHistoryMove1.tblSprPlace(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPlace").Position).fldKodSite
                    Else
                        kFirm = "xxx"
                        kShop = "xxx"
                        kSite = "xxx"
                    End If

                    kDevice = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodDevice
                    kType = 2
                Case 3
                    kDepot = "xxx"
                    kPlace = "xxx"
                    kPeople = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPeople
                    ' Mirrors the place lookup: here firm, shop and site come from the record of
                    ' the person holding the device.
                    Ds_AddHistoryMove1.tblSprPeople.Clear()
                    If TypeOfVersion = "0" Then
                        sdaPeople.SelectCommand.Parameters("fldKodPeople").Value = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPeople
                        sdaPeople.Fill(Ds_AddHistoryMove1)
                    End If
                    If TypeOfVersion = "1" Then
                        sdaSQLPeople = New SqlDataAdapter("SELECT fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio, fldTn, fldPhone, fldNetName, fldAdr, fldKodDomain, fldIco, fldOperator, fldNote, fldDol, fldKodPlace FROM tblSprPeople WHERE fldKodPeople = @fldKodPeople", odc1)
                        sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodPeople", Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPeople)
                        cb3 = New SqlCommandBuilder(sdaSQLPeople)
                        sdaSQLPeople.Fill(Ds_AddHistoryMove1, "tblSprPeople")
                    End If
                    If Ds_AddHistoryMove1.tblSprPeople.Count > 0 Then
                        kFirm = Ds_AddHistoryMove1.tblSprPeople(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPeople").Position).fldKodFirm
                        kShop = Ds_AddHistoryMove1.tblSprPeople(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPeople").Position).fldKodShop
                        kSite = Ds_AddHistoryMove1.tblSprPeople(Me.BindingContext(Ds_AddHistoryMove1, "tblSprPeople").Position).fldKodSite
                    Else
                        kFirm = "xxx"
                        kShop = "xxx"
                        kSite = "xxx"
                    End If

                    kDevice = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodDevice
                    kType = 2
            End Select


            ' The row takes the codes chosen above, plus placing date, state, placer name and
            ' placing code copied from the device row; fldKodDevice1 is always "xxx" here.
            Dim newrow As DataRow = Ds_AddHistoryMove1.Tables("tblHistoryMove").NewRow
            add_tmp(newrow, "fldKodMove")
            newrow("fldKodPlace") = kPlace
            newrow("fldKodDepot") = kDepot
            newrow("fldKodPeople") = kPeople
            newrow("fldKodFirm") = kFirm
            newrow("fldKodShop") = kShop
            newrow("fldKodSite") = kSite
            newrow("fldKodDevice1") = "xxx"
            newrow("fldDatePlacing") = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldDatePlacing
            newrow("fldKodState") = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodState
            newrow("fldFioPlacing") = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldFioPlacing
            newrow("fldKodPlacing") = Ds_AddHistoryMove1.tblDevice(Me.BindingContext(Ds_AddHistoryMove1, "tblDevice").Position).fldKodPlacing
            newrow("fldKodDevice") = kDevice
            newrow("fldOperator") = user_fio
            newrow("fldNote") = txtNote.Text
            newrow("fldTypeMove") = kType
            add_Row(Ds_AddHistoryMove1, newrow, "tblHistoryMove", "fldKodMove")
            ' Commits any pending binding edit on tblHistoryMove, so the new row is complete
            ' before the save.
            Me.BindingContext(Ds_AddHistoryMove1, "tblHistoryMove").EndCurrentEdit()
            If TypeOfVersion = "0" Then update_table(Ds_AddHistoryMove1, sdaHistory, "tblHistoryMove", "fldKodMove", newrow, False, 1)
            If TypeOfVersion = "1" Then
                ' This select has no WHERE clause; it gives the command builder the column list
                ' from which it builds the INSERT that saves the new row.
                sdaSQLHistory = New SqlDataAdapter("SELECT fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove", odc1)
                cb4 = New SqlCommandBuilder(sdaSQLHistory)
                update_table((Ds_AddHistoryMove1), sdaSQLHistory, "tblHistoryMove", "fldKodMove", newrow, 1)
            End If
            ' Neither adapter carries fldUser, so the mover's login, which the history list shows
            ' and filters on, is written to the saved row here.
            If TypeOfVersion = "0" Then
                ' fldUser keeps at most the first 29 characters of UsName, so a 35-character login
                ' is stored as its first 29 and a shorter one is stored unchanged. OLE DB
                ' parameters are positional, so they are added in the order of the ? marks.
                Dim com As New OleDb.OleDbCommand("UPDATE tblHistoryMove SET fldUser=? WHERE fldKodMove=?", odc)
                com.Parameters.AddWithValue("fldUser", Strings.Left(UsName, 29)) : com.Parameters.AddWithValue("fldKodMove", newrow("fldKodMove"))
                odc.Open() : com.ExecuteNonQuery() : odc.Close()
            End If
            If TypeOfVersion = "1" Then
                ' The same update on SQL Server, using named parameters on the shared odc1
                ' connection.
                Dim com As New SqlCommand("UPDATE tblHistoryMove SET fldUser=@u WHERE fldKodMove=@k", odc1)
                com.Parameters.AddWithValue("@u", Strings.Left(UsName, 29)) : com.Parameters.AddWithValue("@k", newrow("fldKodMove"))
                odc1.Open() : com.ExecuteNonQuery() : odc1.Close()
            End If
        End If
        ' The form closes here, whether or not a history row was written, unless add() runs from
        ' the Closing handler, where the form is already closing.
        If Not bInClosing Then Me.Close()
    End Sub

    ''' <summary>
    ''' The flag is set before add(), so its final Close call is skipped while the form is already
    ''' closing.
    ''' </summary>
    Private Sub frmAddHistoryMove_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        bInClosing = True
        add()
    End Sub
End Class
