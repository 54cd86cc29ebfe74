Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports Computers_Keeper.clsINI
Imports System.Data.SqlClient
Partial Public Class frmImportMag
    Inherits parent



    ''' <summary>
    ''' For each checked top-level node of trv2 this finds or creates its manufacturer, type and
    ''' model by name, inserts a tblDevice row for the given workplace, employee, depot, firm, shop
    ''' and site, reads the row back and builds an MDev node for it in trv. At the end, checked
    ''' source nodes that received an MDev are taken out of trv2. A node that fails is reported and
    ''' stays in trv2.
    ''' </summary>
    Private Sub add_devv(ByVal b As Boolean, ByRef KodPlace As String, ByRef KodPeople As String, ByRef KodDepot As String, ByRef trv2 As TreeView, ByRef trv As TreeView, _
    ByVal KodFirm As String, ByVal KodShop As String, ByVal KodSite As String, ByRef ImgProg As System.Windows.Forms.ImageList)
        ' An empty trv2 does nothing. This check also keeps the clean-up loop below from reading
        ' trv2.Nodes(0) on an empty tree.
        If trv2.GetNodeCount(False) > 0 Then
            If b Then b = True Else b = True
            If b Then
                Dim str As String
                Dim KodType As String = "xxx"
                Dim KodModel As String = "xxx"
                Dim KodCorp As String = "xxx"
                Dim fileData As Byte() = New Byte(1500) {}
                Dim dr1 As DataRow
                Dim dr As DataRow = Nothing
                Dim c As Boolean = False
                Dim TT As MytreeNode, TT1 As MytreeNode
                Dim tD As TreeNode, bD As TreeNode
                ' SBar receives the code of the device just written and is used to read that row
                ' back with its joined columns.
                Dim SBar As String = "xxx"
                ' Only top-level nodes are visited. Child nodes of trv2 are neither imported nor
                ' removed here.
                For Each TT In trv2.Nodes
                    If TT.Checked = True Then
                        Try
                            ' The table is emptied before each Fill, so Rows(0) below comes from
                            ' this query and not from the node handled before.
                            ds.Tables("tblSprCorp").Rows.Clear()
                            str = TT.NameCorp.Trim
                            ' The name is placed between single quotes in the query text, so a
                            ' quote inside it would end the literal. It becomes a space, and
                            ' "O'Neil" is searched and stored as "O Neil".
                            str = str.Replace("'", " ")
                            ' The same trimmed, cut text is both searched for and stored. A later
                            ' import of the same long name therefore finds the row created now
                            ' instead of adding another one.
                            If str.Length > 40 Then str = str.Substring(0, 40)
                            If TypeOfVersion = "0" Then
                                daDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" & str & "' "
                                daDev1.Fill(ds, "tblSprCorp")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQLDev1.SelectCommand.CommandText = "select * from tblSprCorp where fldName='" & str & "' "
                                daSQLDev1.Fill(ds, "tblSprCorp")
                            End If
                            ' When several manufacturers share the name, the first returned row
                            ' supplies KodCorp.
                            If ds.Tables("tblSprCorp").Rows.Count > 0 Then
                                KodCorp = ds.Tables("tblSprCorp").Rows(0).Item("fldKodCorp")
                            Else
                                ' A new manufacturer row gets its key from add_tmp before the
                                ' other fields are set. KodCorp is read from the row only after
                                ' update_table has run.
                                ds.Tables("tblSprCorp").Rows.Clear()
                                dr = ds.Tables("tblSprCorp").NewRow()
                                add_tmp(dr, "fldKodCorp")
                                dr("fldName") = str
                                dr("fldNote") = EmptyString
                                dr("fldWWW") = " "
                                test_key("tblSprCorp", "fldKodCorp", CStr(dr("fldKodCorp")), dr)
                                add_Row(ds, dr, "tblSprCorp", "fldKodCorp")
                                ' "0" uses the daDev adapters with the extra True argument and "1"
                                ' the daSQLDev ones. For any other value of TypeOfVersion no row
                                ' is written to the database.
                                If TypeOfVersion = "0" Then
                                    update_table(ds, daDev1, "tblSprCorp", "fldKodCorp", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds, daSQLDev1, "tblSprCorp", "fldKodCorp", dr, 1)
                                End If
                                KodCorp = dr.Item("fldKodCorp")
                            End If
                            ' Types are matched by fldNameType in the same way, with the cut at 70
                            ' characters.
                            ds.Tables("tblSprType").Rows.Clear()
                            str = TT.NameType.Trim
                            str = str.Replace("'", " ")
                            If str.Length > 70 Then str = str.Substring(0, 70)
                            If TypeOfVersion = "0" Then
                                daDev2.SelectCommand.CommandText = "select * from tblSprType where fldNameType='" & str & "' "
                                daDev2.Fill(ds, "tblSprType")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQLDev2.SelectCommand.CommandText = "select * from tblSprType where fldNameType='" & str & "' "
                                daSQLDev2.Fill(ds, "tblSprType")
                            End If
                            If ds.Tables("tblSprType").Rows.Count > 0 Then
                                KodType = ds.Tables("tblSprType").Rows(0).Item("fldKodType")
                            Else
                                ds.Tables("tblSprType").Rows.Clear()
                                dr = ds.Tables("tblSprType").NewRow()
                                add_tmp(dr, "fldKodType")
                                dr("fldNameType") = str
                                dr("fldCheck1") = False
                                dr("fldNote") = EmptyString
                                ' A newly created type takes its icon from the imported node.
                                dr("fldIcoType") = TT.image
                                test_key("tblSprType", "fldKodType", CStr(dr("fldKodType")), dr)
                                add_Row(ds, dr, "tblSprType", "fldKodType")
                                If TypeOfVersion = "0" Then
                                    update_table(ds, daDev2, "tblSprType", "fldKodType", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds, daSQLDev2, "tblSprType", "fldKodType", dr, 1)
                                End If
                                KodType = dr.Item("fldKodType")
                                ' When the type is new, the model is resolved here against KodType
                                ' and KodCorp. The lookup after this block runs for every node,
                                ' new type or not.
                                ds.Tables("tblSprModel").Rows.Clear()
                                str = TT.NameModel.Trim
                                str = str.Replace("'", " ")
                                If str.Length > 70 Then str = str.Substring(0, 70)
                                If TypeOfVersion = "0" Then
                                    daDev3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" & str & "' "
                                    daDev3.Fill(ds, "tblSprModel")
                                End If
                                If TypeOfVersion = "1" Then
                                    daSQLDev3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" & str & "' "
                                    daSQLDev3.Fill(ds, "tblSprModel")
                                End If
                                If ds.Tables("tblSprModel").Rows.Count > 0 Then
                                    KodModel = ds.Tables("tblSprModel").Rows(0).Item("fldKodModel")
                                Else
                                ds.Tables("tblSprModel").Rows.Clear()
                                dr = ds.Tables("tblSprModel").NewRow()
                                add_tmp(dr, "fldKodModel")
                                dr("fldKodType") = KodType
                                dr("fldNameModel") = str
                                dr("fldCheck1") = False
                                ' A new model gets the unit code that comes first when tblEdizm is
                                ' ordered by name.
                                dr("fldKodEdizm") = Module_main.tblCommand1("SELECT top 1 fldKodEdizm FROM tblEdizm ORDER BY fldName")
                                dr("fldKompl") = False
                                dr("fldCapacity") = TT.Capacity
                                dr("fldNFile") = EmptyString
                                str = TT.Note.Trim
                                If str.Length > 250 Then str = str.Substring(0, 250)
                                dr("fldNote") = str
                                dr("fldKodCorp") = KodCorp
                                dr("fldIcoModel") = TT.image
                                test_key("tblSprModel", "fldKodModel", CStr(dr("fldKodModel")), dr)
                                add_Row(ds, dr, "tblSprModel", "fldKodModel")
                                If TypeOfVersion = "0" Then
                                    update_table(ds, daDev3, "tblSprModel", "fldKodModel", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds, daSQLDev3, "tblSprModel", "fldKodModel", dr, 1)
                                End If
                                KodModel = dr.Item("fldKodModel")
                                End If
                            End If
                            ' The model is matched by name only. An existing model is used as
                            ' found, even when its own type or manufacturer differs from KodType
                            ' and KodCorp.
                            ds.Tables("tblSprModel").Rows.Clear()
                            str = TT.NameModel.Trim
                            str = str.Replace("'", " ")
                            If str.Length > 70 Then str = str.Substring(0, 70)
                            If TypeOfVersion = "0" Then
                                daDev3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" & str & "' "
                                daDev3.Fill(ds, "tblSprModel")
                            End If
                            If TypeOfVersion = "1" Then
                                daSQLDev3.SelectCommand.CommandText = "select * from tblSprModel where fldNameModel='" & str & "' "
                                daSQLDev3.Fill(ds, "tblSprModel")
                            End If
                            If ds.Tables("tblSprModel").Rows.Count > 0 Then
                                KodModel = ds.Tables("tblSprModel").Rows(0).Item("fldKodModel")
                            Else
                                ds.Tables("tblSprModel").Rows.Clear()
                                dr = ds.Tables("tblSprModel").NewRow()
                                add_tmp(dr, "fldKodModel")
                                dr("fldKodType") = KodType
                                dr("fldNameModel") = str
                                dr("fldCheck1") = False
                                dr("fldKodEdizm") = Module_main.tblCommand1("SELECT top 1 fldKodEdizm FROM tblEdizm ORDER BY fldName")
                                dr("fldKompl") = False
                                str = TT.Note.Trim
                                If str.Length > 250 Then str = str.Substring(0, 250)
                                dr("fldNote") = str
                                dr("fldKodCorp") = KodCorp
                                dr("fldIcoModel") = TT.image
                                dr("fldCapacity") = TT.Capacity
                                dr("fldNFile") = EmptyString
                                test_key("tblSprModel", "fldKodModel", CStr(dr("fldKodModel")), dr)
                                add_Row(ds, dr, "tblSprModel", "fldKodModel")
                                If TypeOfVersion = "0" Then
                                    update_table(ds, daDev3, "tblSprModel", "fldKodModel", dr, True, 1)
                                End If
                                If TypeOfVersion = "1" Then
                                    update_table(ds, daSQLDev3, "tblSprModel", "fldKodModel", dr, 1)
                                End If

                                KodModel = dr.Item("fldKodModel")
                            End If

                            ' The new key is copied into TT.KodDevice at once. Nodes handled later
                            ' in this loop can then find it as their parent device through KodGr1
                            ' below.
                            ds.Tables("tblDevice").Rows.Clear()
                            dr = ds.Tables("tblDevice").NewRow
                            add_tmp(dr, "fldKodDevice")
                            TT.KodDevice = dr.Item("fldKodDevice")
                            ' Workplace, employee and depot come from the caller. The S* and P_*
                            ' values are shared by every device imported in this call.
                            dr("fldKodPlace") = KodPlace
                            dr("fldKodPeople") = KodPeople
                            dr("fldKodType") = KodType
                            dr("fldKodModel") = KodModel
                            dr("fldKodSupplier") = SKodSupplier
                            dr("fldSerNom") = TT.SerNom
                            dr("fldInvNom") = SInvNom
                            dr("fldWayBillNom") = SWayBillNom
                            dr("fldWayBillDate") = SWayBillDate
                            dr("fldBillNom") = SBillNom
                            dr("fldBillDate") = SBillDate
                            dr("fldDatePost") = SDatePost

                            dr("fldPayNom") = SPayNom
                            dr("fldPayDate") = SPayDate

                            dr("fldGarNom") = EmptyString
                            dr("fldGarDate") = EmptyString
                            dr("fldGarPeriod") = EmptyString
                            ' The guarantee end date, input date and other dates default to today,
                            ' and the service life to 5.
                            dr("fldGarTo") = Today

                            dr("fldPrice") = 0
                            dr("fldKodState") = SKodState

                            dr("fldKodDriver") = SKodDriver
                            dr("fldMakeDate") = EmptyString
                            dr("fldLiquidate") = EmptyString
                            dr("fldKodLiquidate") = SKodLiquidate
                            dr("fldKompl") = TT.Kompl
                            dr("fldDatePlacing") = SDatePlacing
                            dr("fldFioPlacing") = EmptyString
                            dr("fldKodPlacing") = SKodPlacing
                            dr("fldProf") = EmptyString
                            dr("fldHistoryProf") = False
                            dr("fldHistoryMove") = False
                            ' "xxx" means no parent device. With KodGr1 set, the first checked
                            ' top-level node whose KodGr equals it decides. Its KodDevice becomes
                            ' the parent when it is not "xxx", and the search stops at that node
                            ' either way. For example, parent A (KodGr "1") and child B (KodGr1
                            ' "1"): if A was written earlier in this loop, B points at A's new
                            ' code.
                            dr("fldKodDevice1") = "xxx"
                            If TT.KodGr1 <> "xxx" Then
                                For Each TT1 In trv2.Nodes
                                    If TT1.Checked Then
                                        If TT1.KodGr = TT.KodGr1 Then
                                            If TT1.KodDevice <> "xxx" Then
                                                dr("fldKodDevice1") = TT1.KodDevice
                                                Exit For
                                            Else
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next TT1
                            End If
                            ' An explicit PKodDevice on the node overrides any parent found
                            ' through the group.
                            If TT.PKodDevice <> "xxx" Then dr("fldKodDevice1") = TT.PKodDevice
                            dr("fldKodDepot") = KodDepot
                            dr("fldOperator") = user_fio
                            dr("fldNote") = EmptyString
                            dr("fldRas") = False
                            dr("fldKodDeviceOld") = "xxx"
                            dr("fldCourseU") = 0
                            dr("fldPriceU") = 0

                            dr("fldKodPayer") = SKodPayer
                            dr("fldKodAdd") = SKodAdd
                            dr("fldKodMol") = "xxx"
                            dr("fldKodServicePeople") = "xxx"
                            dr("fldDateInput") = Today
                            dr("fldServiceLife") = 5
                            dr("fldOKFO") = EmptyString
                            dr("fldPasport") = EmptyString
                            dr("fldAmortization") = 0
                            dr("fldPrice2") = 0
                            dr("fldPrice3") = 0
                            dr("fldIzn") = 0
                            dr("fldKodFirm") = KodFirm
                            dr("fldKodShop") = KodShop
                            dr("fldKodSite") = KodSite
                            dr("fldOName") = EmptyString
                            dr("fldONDog") = EmptyString
                            dr("fldODateDog") = Today
                            dr("fldONP") = P_ONP
                            dr("fldOA") = P_OA
                            dr("fldONDS") = P_ONDS
                            dr("fldOCountry") = P_OCountry
                            dr("fldONGtd") = EmptyString
                            dr("fldOBillNom") = EmptyString
                            dr("fldOBillDate") = Today
                            dr("fldONote") = EmptyString
                            ' The key check, the row add and update_table run in this order for
                            ' each of the four tables written here.
                            test_key("tblDevice", "fldKodDevice", CStr(dr("fldKodDevice")), dr)
                            add_Row(ds, dr, "tblDevice", "fldKodDevice")
                            If TypeOfVersion = "0" Then
                                update_table(ds, daDev4, "tblDevice", "fldKodDevice", dr, True, 1)
                            End If
                            If TypeOfVersion = "1" Then
                                update_table(ds, daSQLDev4, "tblDevice", "fldKodDevice", dr, 1)
                            End If
                        Catch ex As System.Threading.ThreadAbortException
                            ' Closing the form aborts the import; that is no error.
                        Catch ex As Exception
                            ' Other errors are shown and the node is skipped. Its ttt stays unset,
                            ' so the clean-up below leaves it in trv2.
                            MsgBox(ex.Message)
                            Continue For
                        End Try
                        Dim X As MDev = New MDev
                        SBar = dr.Item("fldKodDevice")
                        ds.Tables("tblDevice").Rows.Clear()
                        If TypeOfVersion = "0" Then
                            ' The new device is read back joined with its type, model and state.
                            ' This gives SetString the state colour columns fldR, fldG, fldB and
                            ' fldColor. The joins are inner joins, so a state code with no
                            ' tblSprState row returns nothing.
                            daDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " & _
           "from tblDevice, tblSprType, tblSprModel, tblSprState " & _
           "where tblDevice.fldKodType=tblSprType.fldKodType " & _
           "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState and tblDevice.fldKodDevice='" & SBar & "' "
                            daDev.Fill(ds, "tblDevice")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQLDev.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* " & _
           "from tblDevice, tblSprType, tblSprModel, tblSprState " & _
           "where tblDevice.fldKodType=tblSprType.fldKodType " & _
           "and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState and tblDevice.fldKodDevice='" & SBar & "' "
                            daSQLDev.Fill(ds, "tblDevice")
                        End If
                        ' When the row is not found, the whole loop ends. Later checked nodes are
                        ' not imported, but the clean-up of trv2 still runs.
                        If ds.Tables("tblDevice").Rows.Count <= 0 Then Exit For
                        dr1 = ds.Tables("tblDevice").Rows(0)
                        X.KodDevice = dr1.Item("fldKodDevice")
                        X.SetString(dr1)
                        ' The node's icon is copied from ImgProg into the form's iml, and the new
                        ' index is the last one. With 7 images already present, the copy gets
                        ' index 6.
                        iml.Images.Add(ImgProg.Images(TT.ImageIndex))
                        X.ImageIndex = iml.Images.Count - 1
                        X.SelectedImageIndex = iml.Images.Count - 1
                        ' ttt links the source node to its new MDev. Children use it to attach
                        ' themselves, and the clean-up uses it to know which nodes were imported.
                        TT.ttt = X
                        c = False
                        ' Placement order: the explicit tree parent tP first, then the MDev of the
                        ' group parent when that one was already built, otherwise the root of trv.
                        If TT.tP Is Nothing Then

                            If TT.KodGr1 <> "xxx" Then
                                For Each TT1 In trv2.Nodes
                                    If TT1.Checked Then
                                        If TT1.KodGr = TT.KodGr1 Then
                                            ' A group parent without an MDev ends the search with
                                            ' c still False, so the device goes to the root.
                                            If TT1.ttt Is Nothing Then Exit For
                                            TT1.ttt.Nodes.Add(X)
                                            c = True
                                            Exit For
                                        End If
                                    End If
                                Next TT1
                                If Not c Then
                                    trv.Nodes.Add(X)
                                End If
                            Else
                                trv.Nodes.Add(X)
                            End If
                        Else
                            TT.tP.Nodes.Add(X)
                        End If
                    End If
                Next TT
                ' NextNode is read before Remove, because a removed node no longer leads to its
                ' siblings.
                bD = trv2.Nodes(0)
                Do While bD IsNot Nothing
                    tD = bD.NextNode
                    ' Only checked nodes that got an MDev leave trv2. Failed or skipped nodes
                    ' remain visible.
                    If bD.Checked AndAlso CType(bD, MytreeNode).ttt IsNot Nothing Then bD.Remove()
                    bD = tD
                Loop
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each checked top-level MDev in trv3, the children of its twin in trv (X.ttt) are moved
    ''' up to the twin's parent, in the database and in the tree. The device is then either moved to
    ''' depot PDepotDeviceDelete or deleted with its dependent rows. Finally the flagged nodes are
    ''' removed from trv3 and trv.
    ''' </summary>
    Private Sub dele_D(ByVal b As Boolean, ByRef trv3 As TreeView, ByRef trv As TreeView)
        ' k counts the checked nodes; with none checked nothing changes.
        Dim k As Integer = 0
        For Each X As MDev In trv3.Nodes
            If X.Checked Then k += 1
        Next X
        Dim NameDepot As String = tblCommand1("select fldName from tblSprDepot where fldKodDepot='" & PDepotDeviceDelete & "' ")
        If k > 0 Then
            If b Then
            Else
                b = True
            End If
            If b Then
                For Each X As MDev In trv3.Nodes
                    If X.Checked Then
                        ' X.ttt is the node in trv that shows the same device. Its children are
                        ' handled before the device itself goes away.
                        If X.ttt.GetNodeCount(False) > 0 Then
                            Dim PParent As MDev, PChild As MDev, NChild As MDev
                            If X.ttt.Parent Is Nothing Then
                                PParent = Nothing
                            Else
                                PParent = X.ttt.Parent
                            End If

                            ' All children first get a new fldKodDevice1 in the database. That is
                            ' the parent of the removed device, or "xxx" when it was at the root.
                            For Each PChild In X.ttt.Nodes
                                If PParent Is Nothing Then
                                    tblCommand("update tblDevice set fldKodDevice1='xxx' where fldKodDevice='" & PChild.KodDevice & "' ")
                                Else
                                    tblCommand("update tblDevice set fldKodDevice1='" & PParent.KodDevice & "' where fldKodDevice='" & PChild.KodDevice & "' ")
                                End If
                            Next PChild
                            ' The tree nodes are then moved one by one. The next sibling is saved
                            ' before each Remove, and each child is added under the same parent
                            ' its row now names.
                            PChild = X.ttt.Nodes(0)
                            Do While PChild IsNot Nothing
                                NChild = PChild.NextNode()
                                Dim NSs As MDev
                                NSs = PChild
                                PChild.Remove()

                                If PParent Is Nothing Then
                                    trv.Nodes.Add(NSs)
                                Else
                                    PParent.Nodes.Add(NSs)
                                End If
                                PChild = NChild
                            Loop
                        End If
                        ' A non-empty result from tblCommand1 is taken as the device having outlay
                        ' records. Such a device is kept and only moved.
                        If tblCommand1("select * from tblMotionOutlay where fldKodDevice='" & X.KodDevice & "' ") <> "" Then
                            ' All place, employee, firm, shop and site codes are cleared, and the
                            ' device is put into the depot for removed devices.
                            tblCommand("update tblDevice set fldKodPeople='xxx', fldKodPlace='xxx', fldKodFirm='xxx', fldKodShop='xxx', " & _
                            "fldKodSite='xxx', fldKodDepot='" & PDepotDeviceDelete & "' where fldKodDevice='" & X.KodDevice & "' ")
                            X.SetDele = True
                        Else
                            ' Otherwise the device row and its moves, outlays, responsible and
                            ' service people, plans and service history are deleted.
                            setMagazineDele("tblDevice", Nothing, X.KodDevice)
                            tblCommand("delete from tblDevice where fldKodDevice='" & X.KodDevice & "' ")
                            tblCommand("delete from tblMotionOutlay where fldKodDevice='" & X.KodDevice & "' ")
                            tblCommand("delete from tblHistoryMove where fldKodDevice='" & X.KodDevice & "' ")
                            tblCommand("delete from tblDeviceMolPeople where fldKodDevice='" & X.KodDevice & "' ")
                            tblCommand("delete from tblDeviceServicePeople where fldKodDevice='" & X.KodDevice & "' ")
                            If TypeOfVersion = "0" Then
                                ' The people rows are deleted before tblPlanService, because the
                                ' exists test needs the plan rows to still be there. The "0"
                                ' branch uses the DELETE table.* FROM form and "1" the plain
                                ' DELETE FROM.
                                tblCommand("DELETE  tblPlanServicePeople.*  FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" & X.KodDevice & "' )")
                            End If
                            If TypeOfVersion = "1" Then tblCommand("DELETE  FROM  tblPlanServicePeople WHERE exists (select * from  tblPlanService where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice='" & X.KodDevice & "' )")
                            tblCommand("delete from tblPlanService where fldKodDevice='" & X.KodDevice & "' ")
                            If TypeOfVersion = "0" Then
                                tblCommand("delete tblHistoryServicePeople.* from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" & X.KodDevice & "' ) ")
                            End If
                            If TypeOfVersion = "1" Then
                                tblCommand("delete from tblHistoryServicePeople where exists (select * from tblHistoryService where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice='" & X.KodDevice & "' ) ")
                            End If
                            tblCommand("delete from tblHistoryService where fldKodDevice='" & X.KodDevice & "' ")
                            ' Both outcomes set SetDele, so the tree pass below drops the node in
                            ' either case.
                            X.SetDele = True
                        End If
                    End If
                Next X


                ' Flagged top-level nodes of trv3 are removed together with their twin in trv.
                ' Unflagged ones are searched recursively for flagged descendants.
                If trv3.GetNodeCount(False) > 0 Then
                    Dim PParent As MDev, NChild As MDev
                    PParent = trv3.Nodes(0)
                    Do While PParent IsNot Nothing
                        NChild = PParent.NextNode
                        If PParent.SetDele Then
                            PParent.ttt.Remove()
                            PParent.Remove()
                        Else
                            removeNode(PParent)
                        End If
                        PParent = NChild
                    Loop
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Walks the children depth first, removing each flagged child with its whole subtree and
    ''' searching the others. The next sibling is saved before any Remove.
    ''' </summary>
    Private Sub removeNode(ByRef tt As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim PChild As MDev, NChild As MDev
            PChild = tt.Nodes(0)
            Do While PChild IsNot Nothing
                NChild = PChild.NextNode
                If PChild.SetDele Then
                    PChild.Remove()
                Else
                    removeNode(PChild)
                End If
                PChild = NChild
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Program comparison for a workplace. The place code comes from the row, the employee is
    ''' "xxx", and compare_prog1 does the work.
    ''' </summary>
    Private Sub compare_progPlace(ByVal drx As DataRow, ByRef lsv1 As ListView, ByRef ProgTree As TreeView, _
    ByRef trv1 As TreeView, ByRef trv2 As TreeView, ByRef trv3 As TreeView, ByVal s_m As String)
        Dim KodPlace As String = drx.Item("fldKodPlace")
        Dim KodPeople As String = "xxx"

        compare_prog1(KodPlace, KodPeople, lsv1, ProgTree, trv1, trv2, trv3, s_m)

    End Sub
    ''' <summary>
    ''' The same for an employee: the place is "xxx" and the employee code comes from the row.
    ''' </summary>
    Private Sub compare_progPeople(ByVal drx As DataRow, ByRef lsv1 As ListView, ByRef ProgTree As TreeView, _
    ByRef trv1 As TreeView, ByRef trv2 As TreeView, ByRef trv3 As TreeView, ByVal s_m As String)
        Dim KodPlace As String = "xxx"
        Dim KodPeople As String = drx.Item("fldKodPeople")

        compare_prog1(KodPlace, KodPeople, lsv1, ProgTree, trv1, trv2, trv3, s_m)

    End Sub



End Class
