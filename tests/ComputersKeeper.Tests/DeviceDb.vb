Imports System.Reflection

' The device tests' database and the means to drive the forms: a depot, a workplace, an employee, two device types
' with a model each, device rows as the forms write them, and handlers called and dialogs answered as a user does.
Module DeviceDb

    Friend Const Ico As String = "X'89504E470D0A1A0A0000000D4948445200000001000000010802000000907753DE0000000C49444154789C63F8FFFF3F0005FE02FE0DEF46B80000000049454E44AE426082'"

    Friend Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Function Ctl(ByVal f As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = f.GetType().GetProperty(name, BF)
        If p IsNot Nothing Then Return p.GetValue(f, Nothing)
        Return f.GetType().GetField(name, BF).GetValue(f)
    End Function

    ' Calls a form's event handler (or any Sub) by name.
    Sub Run(ByVal f As Object, ByVal name As String, ParamArray args() As Object)
        Dim m As MethodInfo = f.GetType().GetMethod(name, BF)
        If args.Length = 0 AndAlso m.GetParameters.Length = 2 Then args = {Nothing, EventArgs.Empty}
        m.Invoke(f, args)
    End Sub

    ' Types s over the box's text as the keyboard does (Mono keeps the selection's deletion and the typing apart).
    Sub TypeOver(ByVal t As TextBox, ByVal s As String)
        t.SelectAll()
        For Each c As Char In s
            Run(t, "WndProc", Message.Create(t.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero))
        Next
    End Sub

    ' What a dialog's handler threw (a throw inside its modal loop would end the test host).
    Friend Failure As Exception

    ' When a dialog of type T opens (modally), act on it.
    Sub OnOpen(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                If f Is Nothing Then Exit Sub
                                tm.Stop() : tm.Dispose()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    Failure = ex : f.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ' Answers the next message boxes, one after the other, with the buttons that give rs, keeping their titles.
    Function Answer(ByVal ParamArray rs() As DialogResult) As List(Of String)
        Dim seen As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name.Contains("MessageBox"))
                                If f Is Nothing OrElse f.Tag Is tm Then Exit Sub
                                f.Tag = tm
                                Dim r As DialogResult = rs(seen.Count)
                                seen.Add(f.Text)
                                If seen.Count = rs.Length Then tm.Stop() : tm.Dispose()
                                Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.DialogResult = r)
                                If b IsNot Nothing Then b.PerformClick() Else f.DialogResult = r
                            End Sub
        tm.Start()
        Return seen
    End Function

    Function Scalar(ByVal sql As String) As String
        Return tblCommand1(sql)
    End Function

    ' Where a device is: workplace|employee|depot.
    Function Holder(ByVal kod As String) As String
        Return String.Join("|", {"Place", "People", "Depot"}.Select(Function(c) Scalar("select fldKod" & c & " from tblDevice where fldKodDevice='" & kod & "'")))
    End Function

    Function Nodes(ByVal nc As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nc.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(Nodes(n.Nodes)))
    End Function

    ' Selects the first node of the form's tree that fits, then calls the form's pick item (MenuItem1).
    Sub Pick(ByVal f As Form, ByVal tree As String, ByVal fits As Func(Of TreeNode, Boolean))
        Dim tv As TreeView = Ctl(f, tree)
        tv.SelectedNode = Nodes(tv.Nodes).First(fits)
        Run(f, "MenuItem1_Click")
    End Sub

    ' Picks a model in the model card the way a user does: the node, then the "Выбрать" item.
    Sub PickModel(ByVal f As frmSprModelNew, ByVal model As String)
        Dim tv As TreeView = Ctl(f, "trvType")
        Dim nd As TreeNode = tv.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)).First(Function(n) n.Text.Trim = model)
        f.GetType().GetField("mySelectedNode", BF).SetValue(f, nd)
        Run(f, "MenuItem1_Click")
    End Sub

    ' A database with a depot, a workplace, an employee, two device types and a model of each, signed in as the
    ' administrator (rows inserted directly, as the brief allows).
    Sub Setup()
        TestDb.Fresh()
        NameGr = Str_Name_Adm : KodGr = "1" : PEnableShow = True : PEnableMod = True : PEnableDele = True
        strWhere = "" : PShowGarTo = False
        tblCommand("update tblSprDepot set fldName='Склад 1' where fldKodDepot='1'")
        tblCommand("update tblSprFirm set fldName='Фирма', fldIconFirm=" & Ico & " where fldKodFirm='1'")
        tblCommand("update tblSprState set fldName='Исправно' where fldKodState='1'")
        tblCommand("insert into tblSprShop (fldKodShop, fldName, fldAdr, fldKodFirm, fldIcoShop) values ('s1', 'Отдел', '', '1', " & Ico & ")")
        tblCommand("insert into tblSite (fldKodSite, fldNameSite, fldPhone, fldAdr, fldKodShop, fldKodFirm, fldIconSite) values ('t1', 'Участок', '', '', 's1', '1', " & Ico & ")")
        tblCommand("insert into tblSprPlace (fldKodPlace, fldName, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldKodDomain, fldHar, fldAdr, fldNetName, fldNote, fldIconPlace) values ('p1', 'Кабинет 1', '1', 's1', 't1', 'xxx', '1', '', '', '', '', " & Ico & ")")
        tblCommand("insert into tblSprPeople (fldKodPeople, fldFio, fldKodFirm, fldKodShop, fldKodSite, fldKodPlace, fldKodDomain, fldDol, fldAdr, fldPhone, fldTn, fldNetName, fldNote, fldIco) values ('e1', 'Иванов И.И.', '1', 's1', 't1', 'xxx', '1', '', '', '', '', '', '', " & Ico & ")")
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('T1', 'Системный блок', " & Ico & ")")
        tblCommand("insert into tblSprType (fldKodType, fldNameType, fldIcoType) values ('T2', 'Монитор', " & Ico & ")")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldKodCorp, fldKodEdizm, fldCapacity, fldIcoModel) values ('M1', 'T1', 'Корпус A', '1', '1', 0, " & Ico & ")")
        tblCommand("insert into tblSprModel (fldKodModel, fldKodType, fldNameModel, fldKodCorp, fldKodEdizm, fldCapacity, fldIcoModel) values ('M2', 'T2', 'LCD 19', '1', '1', 0, " & Ico & ")")
    End Sub

    ' A device row as the forms write one, in the depot, at a workplace or with an employee, or inside a container; kompl marks a container.
    Sub Dev(ByVal kod As String, ByVal model As String, ByVal depot As String, ByVal place As String, ByVal people As String, Optional ByVal parent As String = "xxx", Optional ByVal kompl As Boolean = False)
        tblCommand("insert into tblDevice (fldKodDevice, fldKodType, fldKodModel, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodSite, fldKodDevice1, fldKodState, fldKodSupplier, fldKodDriver, fldKodLiquidate, fldKodPlacing, fldKodDeviceOld, fldKodAdd, fldKodPayer, fldSerNom, fldInvNom, fldDatePost, fldDatePlacing, fldPrice, fldCourseU, fldPriceU, fldUser, fldOperator, fldChange, fldKompl) values ('" &
                   kod & "', 'T" & model.Substring(1) & "', '" & model & "', '" & depot & "', '" & place & "', '" & people & "', 'xxx', 'xxx', 'xxx', '" & parent & "', '1', '1', '1', '1', '1', 'xxx', '1', '1', 'SN-" & kod & "', 'INV-" & kod & "', '2024-01-10 00:00:00', '2024-01-10 00:00:00', 100, 0, 0, 'Администратор', 'tester', '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', " & If(kompl, 1, 0) & ")")
        tblCommand("update tblDevice set " & String.Join(", ", "WayBillNom WayBillDate BillNom BillDate PayNom PayDate GarNom GarDate GarPeriod GarTo MakeDate Liquidate FioPlacing Prof Note".Split(" "c).Select(Function(c) "fld" & c & "=' '")) & " where fldKodDevice='" & kod & "'")
    End Sub

End Module
