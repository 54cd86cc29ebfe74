' Creates device records from the device tree and shows them in it: it copies the selected device
' as a new record, creates a device from a chosen model, refreshes a device after its details
' dialog, and clones a top-level device with its components. Each handler picks OleDb adapters
' (daDev/da4Dev) when TypeOfVersion is "0" and SQL adapters (daSQLDev/daSQL4Dev) when it is "1".
' New rows are built in tblDevice1 and saved with add_Row and update_table. The saved record is
' then re-read joined with its type, model and state to build an MDev node with an icon in
' iml1Dev. All handlers share dsDev, which is cleared and refilled, and flags such as
' enable_Device, enable_SelectModel, enable_Clone and n_Copy, which are reset before a dialog and
' checked after it closes.
Option Strict Off
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.AccessControl
Imports System.Printing
Imports System.Management
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic

Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' Duplicates the selected device as a new tblDevice row, copying almost every field from the
    ''' source. It then reloads the new record and adds it to the tree as a new root node.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' With nothing selected, the details list is cleared and a message is shown instead.
        If trv1dev.SelectedNode Is Nothing Then
            lsv1dev.Items.Clear()
            addMessage("Вы не выбрали устройство.")
            Exit Sub
        End If
        Dim td As Computers_Keeper.MDev = trv1dev.SelectedNode
        ' Errors from Clear are ignored. Clearing removes rows left by earlier handlers, so that
        ' Tables(0).Rows(0) below is the device just queried.
        Try
            dsDev.Clear()
        Catch ex As Exception

        End Try

        If TypeOfVersion = "0" Then
            ' Apostrophes in the code are doubled so the value stays inside the SQL string
            ' literal, e.g. O'1 becomes O''1.
            daDev.SelectCommand.CommandText = "select tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel  and tblDevice.fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' "
            daDev.Fill(dsDev)
        End If
        If TypeOfVersion = "1" Then
            daSQLDev.SelectCommand.CommandText = "select tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel  and tblDevice.fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' "
            daSQLDev.Fill(dsDev, "tblDevice")
        End If
        If dsDev.Tables(0).Rows.Count > 0 Then
            dr1 = dsDev.Tables(0).Rows(0)
            ' dr and dr1 are form-level fields, not locals; dr takes its columns from the
            ' tblDevice1 table of dsDev.
            dr = dsDev.Tables("tblDevice1").NewRow
            Computers_Keeper.add_tmp(dr, "fldKodDevice")
            ' In version "0" the joined result carries several columns with the same name, so
            ' fldKodModel, fldKodType, fldKompl and fldNote are read by their tblDevice-prefixed
            ' names. Version "1" reads the plain names.
            If TypeOfVersion = "0" Then dr("fldKodModel") = dr1("tblDevice.fldKodModel")
            If TypeOfVersion = "0" Then dr("fldKodType") = dr1("tblDevice.fldKodType")

            If TypeOfVersion = "1" Then dr("fldKodModel") = dr1("fldKodModel")
            If TypeOfVersion = "1" Then dr("fldKodType") = dr1("fldKodType")

            dr("fldKodPlace") = dr1("fldKodPlace")
            dr("fldKodPeople") = dr1("fldKodPeople")
            dr("fldKodDepot") = dr1("fldKodDepot")
            dr("fldKodFirm") = dr1("fldKodFirm")
            dr("fldKodShop") = dr1("fldKodShop")
            dr("fldKodSite") = dr1("fldKodSite")
            dr("fldKodSupplier") = dr1("fldKodSupplier")
            dr("fldSerNom") = dr1("fldSerNom")  'не делаем присвоение номера по счетчику
            ' When P_InvNom is set, the copy gets a fresh inventory number from getInvNomNew("1").
            ' Otherwise it repeats the source's inventory number.
            If Not P_InvNom Then dr("fldInvNom") = dr1("fldInvNom") _
            Else dr("fldInvNom") = getInvNomNew("1")
            dr("fldWayBillNom") = dr1("fldWayBillNom")
            dr("fldWayBillDate") = dr1("fldWayBillDate")
            dr("fldBillNom") = dr1("fldBillNom")
            dr("fldBillDate") = dr1("fldBillDate")
            dr("fldDatePost") = dr1("fldDatePost")
            dr("fldPayNom") = dr1("fldPayNom")
            dr("fldPayDate") = dr1("fldPayDate")
            dr("fldGarNom") = dr1("fldGarNom")
            dr("fldGarDate") = dr1("fldGarDate")
            dr("fldGarPeriod") = dr1("fldGarPeriod")
            dr("fldGarTo") = dr1("fldGarTo")
            dr("fldPrice") = dr1("fldPrice")
            dr("fldKodState") = dr1("fldKodState")
            dr("fldKodDriver") = dr1("fldKodDriver")
            dr("fldMakeDate") = dr1("fldMakeDate")
            dr("fldLiquidate") = dr1("fldLiquidate")
            dr("fldKodLiquidate") = dr1("fldKodLiquidate")
            If TypeOfVersion = "0" Then dr("fldKompl") = dr1("tblDevice.fldKompl")
            If TypeOfVersion = "1" Then dr("fldKompl") = dr1("fldKompl")

            dr("fldDatePlacing") = dr1("fldDatePlacing")
            dr("fldFioPlacing") = dr1("fldFioPlacing")
            dr("fldKodPlacing") = dr1("fldKodPlacing")
            dr("fldProf") = dr1("fldProf")
            dr("fldHistoryProf") = dr1("fldHistoryProf")
            dr("fldHistoryMove") = dr1("fldHistoryMove")
            ' "xxx" is the same parent code clone_Device passes for a top-level clone and
            ' MenuItem11 writes for a new device, so the copy is stored as a stand-alone device.
            dr("fldKodDevice1") = "xxx"
            If TypeOfVersion = "0" Then dr("fldNote") = dr1("tblDevice.fldNote")
            If TypeOfVersion = "1" Then dr("fldNote") = dr1("fldNote")

            dr("fldRas") = dr1("fldRas")
            ' The source device's code is kept in fldKodDeviceOld of the copy.
            dr("fldKodDeviceOld") = dr1("fldKodDevice")
            dr("fldCourseU") = dr1("fldCourseU")
            dr("fldPriceU") = dr1("fldPriceU")
            dr("fldKodPayer") = dr1("fldKodPayer")
            dr("fldKodAdd") = dr1("fldKodAdd")
            dr("fldKodMol") = dr1("fldKodMol")
            dr("fldKodServicePeople") = dr1("fldKodServicePeople")
            dr("fldDateInput") = dr1("fldDateInput")
            dr("fldServiceLife") = dr1("fldServiceLife")

            dr("fldOKFO") = dr1("fldOKFO")
            dr("fldPasport") = dr1("fldPasport")
            dr("fldAmortization") = dr1("fldAmortization")
            dr("fldPrice2") = dr1("fldPrice2")
            dr("fldPrice3") = dr1("fldPrice3")
            dr("fldIzn") = dr1("fldIzn")

            dr("fldOName") = dr1("fldOName")
            dr("fldONDog") = dr1("fldONDog")
            dr("fldODateDog") = dr1("fldODateDog")
            dr("fldONP") = dr1("fldONP")
            dr("fldOA") = dr1("fldOA")
            dr("fldONDS") = dr1("fldONDS")
            dr("fldOCountry") = dr1("fldOCountry")
            dr("fldONGtd") = dr1("fldONGtd")
            dr("fldOBillNom") = dr1("fldOBillNom")
            dr("fldOBillDate") = dr1("fldOBillDate")
            dr("fldONote") = dr1("fldONote")
            ' The row is added to tblDevice1 and then written through the adapter that matches
            ' TypeOfVersion.
            add_Row(dsDev, dr, "tblDevice1", "fldKodDevice")
            If TypeOfVersion = "0" Then update_table(dsDev, da4Dev, "tblDevice1", "fldKodDevice", dr)
            If TypeOfVersion = "1" Then update_table(dsDev, daSQL4Dev, "tblDevice1", "fldKodDevice", dr)


            Dim kod As String
            ' The new code is saved before Clear, because Clear empties every table of dsDev,
            ' including the one holding dr.
            kod = dr("fldKodDevice")
            Try
                dsDev.Clear()
            Catch ex As Exception

            End Try

            If TypeOfVersion = "0" Then
                ' The second query also joins tblSprState, so the row carries the state colour
                ' columns as well as fldIcoModel, which the node and its icon are built from.
                daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(kod, "'", "''") & "' "
                daDev.Fill(dsDev)
            End If
            If TypeOfVersion = "1" Then
                daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(kod, "'", "''") & "' "
                daSQLDev.Fill(dsDev, "tblDevice")

            End If

            ' If the saved record cannot be read back, no node is added and no message is shown.
            If dsDev.Tables(0).Rows.Count > 0 Then
                dr1 = dsDev.Tables(0).Rows(0)

                Dim MDev1 As New MDev
                MDev1.SetString(dr1)
                ' параметры иконки ----------------------------------------------------------------------------------     
                iml1Dev.Images.Add(Image.FromStream(New MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                ' The icon was appended to the end of iml1Dev, so its index is Count - 1. The node
                ' uses that index for both normal and selected states.
                MDev1.ImageIndex = iml1Dev.Images.Count - 1
                MDev1.SelectedImageIndex = iml1Dev.Images.Count - 1
                ' The copy goes in as a root node and is then selected and focused.
                trv1dev.Nodes.Add(MDev1)
                trv1dev.SelectedNode = MDev1
                trv1dev.Select()

            End If

        End If


    End Sub
    ''' <summary>
    ''' Opens the details dialog for the selected device. When the dialog reports a change, it
    ''' reloads the record and updates the node's text and icon in place.
    ''' </summary>
    Private Sub item_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Details.Click
        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim td As Computers_Keeper.MDev
        td = trv1dev.SelectedNode
        ' The node's type, model and device codes are copied into form-wide fields before the
        ' dialog opens.
        strTextType = td.SType
        strTextModel = td.SModel
        strKodType = td.SKodType
        strKodModel = td.SKodModel
        strKodDevice = td.KodDevice
        ' A non-empty result from tblCommand1 is taken to mean the record still exists. Otherwise
        ' the node is dropped with a message.
        If tblCommand1("select * from tblDevice where fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' ") <> "" Then
            ' Resetting the flag before ShowDialog means only a True set while the dialog was open
            ' triggers the refresh.
            enable_Device = False
            Dim frmDetailsDevice As New frmDetailsDevice
            frmDetailsDevice.ShowDialog(Me)
            If enable_Device Then
                enable_Device = False
                Try
                    dsDev.Clear()
                Catch ex As Exception

                End Try

                If TypeOfVersion = "0" Then
                    daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' "
                    daDev.Fill(dsDev)
                End If
                If TypeOfVersion = "1" Then
                    daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' "
                    daSQLDev.Fill(dsDev, "tblDevice")
                End If

                If dsDev.Tables(0).Rows.Count > 0 Then
                    Dim datarowf As DataRow
                    datarowf = dsDev.Tables(0).Rows(0)
                    ' The icon is replaced at the node's existing ImageIndex, so refreshing does
                    ' not grow the image list.
                    iml1Dev.Images(td.ImageIndex) = Image.FromStream(New MemoryStream(CType(datarowf("fldIcoModel"), Byte())))
                    td.SetString(datarowf)
                Else
                    ' The record disappeared between the first check and the reload, so the node
                    ' is removed from the tree.
                    lsv1dev.Items.Clear()
                    addMessage(td.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                    td.Remove()
                End If
            End If
        Else
            lsv1dev.Items.Clear()
            addMessage(td.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
            td.Remove()
        End If

    End Sub

    ''' <summary>
    ''' Creates a new device record from a model picked in frmSprModelNew, fills the remaining
    ''' fields with defaults, saves it, and adds it as a new root node.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        enable_SelectModel = False
        enable_Model = True
        ' Type and model codes start as "xxx". After a successful pick they hold the chosen codes
        ' used for fldKodType and fldKodModel below.
        strKodType = "xxx"
        strKodModel = "xxx"
        Dim frmSprModel As New frmSprModelNew
        frmSprModel.ShowDialog(Me)
        ' enable_SelectModel is True only if a model was picked. It is reset so the next call
        ' starts from False again.
        If enable_SelectModel Then
            enable_SelectModel = False
            Try
                dsDev.Clear()
            Catch ex As Exception

            End Try

            Dim dr As DataRow
            ' вставляем новую строку
            dr = dsDev.Tables("tblDevice1").NewRow
            add_tmp(dr, "fldKodDevice")
            dr("fldKodModel") = strKodModel
            dr("fldKodType") = strKodType
            ' Location and ownership codes come from the form's current StrKod*Dev values, so the
            ' new device belongs to whatever is selected there.
            dr("fldKodPlace") = StrKodPlaceDev
            dr("fldKodPeople") = StrKodPeopleDev
            dr("fldKodDepot") = StrKodDepotDev
            dr("fldKodFirm") = StrKodFirmDev
            dr("fldKodShop") = StrKodShopDev
            dr("fldKodSite") = StrKodSiteDev
            ' Each lookup code is whatever setZn returns for a query over its reference table
            ' ordered by name.
            dr("fldKodSupplier") = setZn("select fldKodSupplier from tblSprSupplier order by fldName")
            dr("fldSerNom") = EmptyString  ' только в клиентской части номер задается из счетчика
            ' The inventory number is empty unless P_InvNom is set, in which case
            ' getInvNomNew("1") supplies one, as in the copy handler.
            If Not P_InvNom Then dr("fldInvNom") = EmptyString Else dr("fldInvNom") = getInvNomNew("1")
            dr("fldWayBillNom") = EmptyString
            dr("fldWayBillDate") = EmptyString
            dr("fldBillNom") = EmptyString
            dr("fldBillDate") = EmptyString
            dr("fldDatePost") = Today
            dr("fldPayNom") = EmptyString
            dr("fldPayDate") = EmptyString
            dr("fldGarNom") = EmptyString
            dr("fldGarDate") = EmptyString
            dr("fldGarPeriod") = EmptyString
            dr("fldGarTo") = Today
            dr("fldPrice") = 0
            dr("fldKodState") = setZn("select fldKodState from tblSprState order by fldName")
            dr("fldKodDriver") = setZn("select fldKodDriver from tblSprDriver order by fldName")
            dr("fldMakeDate") = EmptyString
            dr("fldLiquidate") = EmptyString
            dr("fldKodLiquidate") = setZn("select fldKodLiquidate from tblSprLiquidate order by fldName")
            dr("fldKompl") = False
            dr("fldDatePlacing") = Today
            dr("fldFioPlacing") = EmptyString
            dr("fldKodPlacing") = setZn("select fldKodPlacing from tblSprPlacing order by fldName")
            dr("fldProf") = EmptyString
            dr("fldHistoryProf") = False
            dr("fldHistoryMove") = False
            dr("fldKodDevice1") = "xxx"
            dr("fldNote") = EmptyString
            dr("fldRas") = False
            dr("fldKodDeviceOld") = "xxx"
            dr("fldCourseU") = 0
            dr("fldPriceU") = 0
            dr("fldKodPayer") = setZn("select fldKodFirm from tblSprFirm order by fldName")
            dr("fldKodAdd") = setZn("select fldKodAdd from tblSprDop order by fldNameDop")

            dr("fldKodMol") = "xxx"
            dr("fldKodServicePeople") = "xxx"
            dr("fldDateInput") = Today
            ' New devices get a default service life of 5 and zero for all prices, amortization
            ' and wear.
            dr("fldServiceLife") = 5
            dr("fldOKFO") = EmptyString
            dr("fldPasport") = EmptyString
            dr("fldAmortization") = 0
            dr("fldPrice2") = 0
            dr("fldPrice3") = 0
            dr("fldIzn") = 0
            dr("fldOName") = EmptyString
            dr("fldONDog") = EmptyString
            dr("fldODateDog") = Today
            ' The O-fields for tax, country and so on are filled from the P_ settings rather than
            ' left empty.
            dr("fldONP") = P_ONP
            dr("fldOA") = P_OA
            dr("fldONDS") = P_ONDS
            dr("fldOCountry") = P_OCountry
            dr("fldONGtd") = EmptyString
            dr("fldOBillNom") = EmptyString
            dr("fldOBillDate") = Today
            dr("fldONote") = EmptyString
            ' The row is saved the same way as in Button36_Click, through the adapter chosen by
            ' TypeOfVersion.
            add_Row(dsDev, dr, "tblDevice1", "fldKodDevice")
            If TypeOfVersion = "0" Then update_table(dsDev, da4Dev, "tblDevice1", "fldKodDevice", dr)
            If TypeOfVersion = "1" Then update_table(dsDev, daSQL4Dev, "tblDevice1", "fldKodDevice", dr)

            If TypeOfVersion = "0" Then
                ' The new record is reloaded with its type, model and state columns to build the
                ' tree node and its icon.
                daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState and tblDevice.fldKodDevice='" & Replace(dr("fldKodDevice").ToString, "'", "''") & "' "
                daDev.Fill(dsDev)
            End If
            If TypeOfVersion = "1" Then
                daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel AND tblDevice.fldKodState = tblSprState.fldKodState  and tblDevice.fldKodDevice='" & Replace(dr("fldKodDevice").ToString, "'", "''") & "' "
                daSQLDev.Fill(dsDev, "tblDevice")
            End If
            ' If the reload finds no row, nothing is added to the tree.
            If dsDev.Tables(0).Rows.Count > 0 Then
                dr1 = dsDev.Tables(0).Rows(0)

                Dim MDev1 As New MDev
                MDev1.SetString(dr1)
                ' параметры иконки ----------------------------------------------------------------------------------     
                iml1Dev.Images.Add(Image.FromStream(New MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                MDev1.ImageIndex = iml1Dev.Images.Count - 1
                MDev1.SelectedImageIndex = iml1Dev.Images.Count - 1
                trv1dev.Nodes.Add(MDev1)
                trv1dev.SelectedNode = MDev1
                trv1dev.Select()
            End If

        Else
            ' Reached when the model dialog closed without a selection.
            MsgBox("Вы не выбрали модель устройства.", vbInformation, "Внимание ...")
        End If

    End Sub

   
    ''' <summary>
    ''' Clones a top-level device, together with its component nodes, between 1 and 10 times. The
    ''' number of copies comes from frmCopysOfClone.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click

        Dim st_Msg, st_Msg1, st_Msg2 As String
        Dim i, j As Integer
        st_Msg = "Внимание ..." : st_Msg1 = "Допустимое число копий от 1 до 10." : st_Msg2 = "Допускается копировать устройство с комплектующими," & Chr(13) & "а не комплектующие без устройства."

        If trv1dev.SelectedNode Is Nothing Then Exit Sub
        Dim td As Computers_Keeper.MDev = trv1dev.SelectedNode

        ' Only root nodes may be cloned. A selected component (a node with a parent) is refused
        ' with st_Msg2.
        If trv1dev.SelectedNode.Parent Is Nothing Then
            ' If the record no longer exists, the node is removed silently at the Else branch
            ' below.
            If tblCommand1("select * from tblDevice where fldKodDevice='" & Replace(td.KodDevice, "'", "''") & "' ") <> "" Then
                enable_Clone = False
                Dim frmCopysOfClone As New frmCopysOfClone
                frmCopysOfClone.ShowDialog(Me)
                If enable_Clone Then
                    ' The requested count must be 1 to 10. Anything else shows st_Msg1 and creates
                    ' no copies.
                    If n_Copy > 0 And n_Copy <= 10 Then
                        For i = 1 To n_Copy
                            ' Clone copies the node with its whole child subtree. Option Strict
                            ' Off lets the returned Object be assigned to an MDev.
                            Dim td1 As MDev = td.Clone
                            ' "xxx" as the parent code makes the cloned device a top-level record.
                            ' clone_Device then writes its components under the new code.
                            clone_Device(td1, "xxx")
                            ' Each copy is inserted at the original's current index, which pushes
                            ' the original down. For example, with the original at index 3 and
                            ' n_Copy = 2, the copies end at indexes 3 and 4 and the original at 5.
                            j = td.Index
                            trv1dev.Nodes.Insert(j, td1)
                            trv1dev.SelectedNode = trv1dev.Nodes(j)
                        Next
                    Else
                        MsgBox(st_Msg1, vbExclamation, st_Msg)
                    End If
                    ' Both flags are reset whether or not the count was valid, so the next clone
                    ' starts from a closed dialog state.
                    enable_Clone = False
                    n_Copy = 0
                End If
            Else
                td.Remove()
            End If
        Else
            MsgBox(st_Msg2, vbExclamation, st_Msg)

        End If

    End Sub


    ''' <summary>
    ''' Writes a tree of device nodes depth-first. add_rec stores each node under the parent code it
    ''' is given, and the code it returns is passed to that node's children. For example, a device
    ''' with two components is saved under "xxx", returns code K, and each component is then saved
    ''' under K.
    ''' </summary>
    Private Sub clone_Device(ByRef t_clone As MDev, ByVal kod1 As String)
        Dim kod As String
        ' выполняем операции клонирования ----------------------------------------    
        kod = add_rec(t_clone, kod1)
        ' A returned code of "xxx" stops the descent, so the components of a node that add_rec did
        ' not store are not written.
        If kod <> "xxx" Then
            For Each a_child As MDev In t_clone.Nodes
                clone_Device(a_child, kod)
            Next
        End If

    End Sub

End Class
