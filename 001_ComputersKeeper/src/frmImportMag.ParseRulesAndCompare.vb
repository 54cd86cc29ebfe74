' Parses imported text lines into tree-node fields using the rule rows in tblImportPar, then
' compares the devices of one place or person. fill tests each rule against a line and cuts out
' the value after the rule's separator. add_t_trv and add_text append that value to the matching
' field of the current MytreeNode. The node t, StrKodGr, Arr and cur_Arr live outside fill, so one
' node collects values from successive lines until prov is called and a fresh node started.
' compare_Place and compare_People load default purchase and placement values into the P fields
' and hand off to compare_Device, which copies them to the S fields, runs the comparisons, raises
' Say events and optionally adds or deletes devices.
Imports System.IO.File
Imports System.IO.StreamReader

Partial Public Class frmImportMag
    Inherits parent

    ''' <summary>
    ''' Tries every rule row against the single line s1; a rule fires when both its optional prefix
    ''' test (ind2) and its parameter test (ind11) pass and its separator is found.
    ''' </summary>
    Private Sub fill(ByVal s1 As String, ByRef trv As TreeView, ByRef trv1 As TreeView, ByRef t As MytreeNode, ByRef iml1 As ImageList, ByRef iml2 As ImageList)
        Dim ind1 As Integer = 0
        Dim ind11 As Integer = 0
        Dim ind2 As Integer = 0
        Dim ind3 As Integer = 0
        ' Cleared per line so a value cut from an earlier line never leaks into this one.
        s_Name = ""

        ' With no section name set the line is ignored entirely.
        If Name_Section <> "" Then

            ' An exception not caught further in ends the loop, so later rules are not tried on
            ' this line.
            Try

                ' The loop writes to the shared dr that add_t_trv reads, so add_t_trv always sees
                ' the rule that fired.
                For Each dr In ds.Tables("tblImportPar").Rows
                    If dr("fldPar") IsNot Nothing Then
                        If Trim(dr("fldPar")) <> "" Then

                            If Trim(dr("fldAdd")) <> "" Then
                                ' fldT1 turns the prefix search into a whole-word check; with
                                ' fldT1 False any occurrence at or after fldAddColumn passes.
                                If dr("fldT1") = False Then
                                    ind2 = s1.IndexOf(Trim(dr("fldAdd")), dr("fldAddColumn"))
                                Else
                                    ind2 = s1.IndexOf(Trim(dr("fldAdd")), dr("fldAddColumn"))
                                    Dim s As String = "?"
                                    Try
                                        ' Reads the character two places past the end of the
                                        ' match. For s1 = "ab X" and fldAdd "ab", ind2 = 0 and the
                                        ' character at index 3 is "X", so the rule fails. An
                                        ' out-of-range index leaves s as "?", which also fails.
                                        s = s1.Substring(ind2 + dr("fldAdd").ToString.Trim.Length + 1, 1)
                                    Catch ex As Exception

                                    End Try
                                    If ind2 >= 0 AndAlso s.Trim = "" Then
                                        ind2 = 0
                                    Else
                                        ind2 = -1
                                    End If
                                End If
                            Else
                                ' A rule without fldAdd has no prefix requirement, so ind2 = 0
                                ' lets it pass.
                                ind2 = 0

                            End If
                            ' "0" means the parameter may appear anywhere from fldColumnPar on.
                            ' Any other value requires the trimmed text before the separator to
                            ' equal fldPar exactly.
                            If dr("fldT") = "0" Then
                                ind11 = s1.IndexOf(Trim(dr("fldPar")), dr("fldColumnPar"))

                            Else
                                Dim s As String = ""
                                ' For s1 = "CPU : Intel" with separator ":" and fldPar "CPU", the
                                ' text before the separator trims to "CPU", so ind11 becomes 0.
                                Dim iRazd As Integer = s1.IndexOf(Trim(dr("fldRazd")), dr("fldColumn"))
                                If iRazd >= 0 Then s = s1.Substring(0, iRazd)
                                If iRazd >= 0 AndAlso s.Trim = Trim(dr("fldPar")) Then
                                    ind11 = 0
                                Else
                                    ind11 = -1
                                End If
                            End If


                            If (ind11 >= 0) And (ind2 >= 0) Then

                                Try

                                    ind1 = s1.IndexOf(Trim(dr("fldRazd")), dr("fldColumn"))

                                    ' The first rule that fires seeds the group code, so the
                                    ' comparison below does not split on it.
                                    If StrKodGr = "" Then StrKodGr = dr("fldKodGr")

                                    If ind1 >= 0 Then

                                        ' Either a new group or a parameter already seen in this
                                        ' group marks the start of another record. The finished
                                        ' node is handed to prov, and the seen-list is emptied
                                        ' before a new node begins.
                                        If (StrKodGr <> dr("fldKodGr")) Or (Array.IndexOf(Arr, Trim(dr("fldPar"))) >= 0) Then
                                            prov(trv, trv1, t, iml1, iml2)
                                            Array.Clear(Arr, 0, k_Arr)
                                            cur_Arr = 0
                                            t = New MytreeNode
                                        End If

                                        StrKodGr = dr("fldKodGr")
                                        Arr(cur_Arr) = Trim(dr("fldPar"))
                                        cur_Arr = cur_Arr + 1
                                        ' The value is everything after the first separator,
                                        ' trimmed; "CPU : Intel" gives "Intel".
                                        s_Name = s1.Substring(ind1 + Trim(dr("fldRazd")).Length).Trim
                                        Try

                                            If Trim(dr("fldRemove")) <> "" Then
                                                ind3 = 0


                                                ' fldDT makes the removal a whole-word match. The
                                                ' match counts only if it ends the string or is
                                                ' followed by a blank.
                                                If dr("fldDT") = False Then
                                                    ind3 = s_Name.IndexOf(Trim(dr("fldRemove")))
                                                Else
                                                    ind3 = s_Name.IndexOf(Trim(dr("fldRemove")))
                                                    Dim s As String = "?"
                                                    Try
                                                        ' A match ending exactly at the end of s_Name counts
                                                        ' as followed by a blank.
                                                        If ind3 + dr("fldRemove").ToString.Trim.Length >= s_Name.Length Then s = "" : GoTo l1
                                                        s = s_Name.Substring(ind3 + dr("fldRemove").ToString.Trim.Length, 1)
                                                    Catch ex As Exception
                                                    End Try
l1:
                                                    If s.Trim = "" Then
                                                    Else
                                                        ind3 = -1
                                                    End If


                                                End If
                                                If ind3 >= 0 Then
                                                    Dim s As String = ""
                                                    ' With fldEndString False only the matched text is
                                                    ' cut out. Otherwise everything from the match on is
                                                    ' dropped: "3.2 GHz" with fldRemove "GHz" becomes
                                                    ' "3.2 " or "3.2 " respectively, and the trailing
                                                    ' blank stays either way.
                                                    If dr("fldEndString") = False Then
                                                        s_Name = s_Name.Remove(ind3, Trim(dr("fldRemove")).Length)
                                                    Else
                                                        s_Name = s_Name.Substring(0, ind3)
                                                    End If

                                                End If

                                            End If
                                        Catch ex As Exception
                                        End Try

                                        ' Runs even if the removal step threw, so the uncut value
                                        ' is still stored.
                                        add_t_trv(t)

                                    End If
                                Catch ex As Exception

                                End Try

                            End If
                        End If


                    End If

                Next

            Catch ex As Exception
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Stores s_Name in the field of t chosen by the rule's fldTip, and sets t's group code from
    ''' the same rule.
    ''' </summary>
    Private Sub add_t_trv(ByRef t As MytreeNode)

        t.KodGr = dr("fldKodGr")
        ' Apostrophes become spaces before the value reaches any field.
        s_Name = s_Name.Replace("'", " ")
        ' A fldTip that matches none of the cases leaves only KodGr changed.
        Select Case dr("fldTip").ToString
            Case s_Tip1
                add_text(t.NameType, s_Name, dr("fldK"))
            Case s_Tip2
                add_text(t.NameModel, s_Name, dr("fldK"))
            Case s_Tip3
                add_text(t.SerNom, s_Name, dr("fldK"))
            Case s_Tip4
                add_text(t.NameCorp, s_Name, dr("fldK"))
            Case s_Tip5
                add_text(t.Note, s_Name, dr("fldK"))
            Case s_Tip6
                add_text(t.NameProg, s_Name, dr("fldK"))
            Case s_Tip7
                add_text(t.Corp, s_Name, dr("fldK"))
            Case s_Tip8
                add_text(t.Key, s_Name, dr("fldK"))
            Case s_Tip9
                add_text(t.NoteProg, s_Name, dr("fldK"))
            Case s_Tip10
                add_text(t.DateSetup, s_Name, dr("fldK"))
            Case s_Tip11
                Try
                    ' Decimal points become commas before the text is assigned to Capacity. Any
                    ' failure in that assignment is swallowed and Capacity keeps its old value.
                    s_Name = s_Name.Replace(".", ",")
                    t.Capacity = s_Name
                Catch ex As Exception
                End Try
        End Select


    End Sub
    ''' <summary>
    ''' Appends s1 and the unit text s22 to s. Because the caller passes MytreeNode properties
    ''' ByRef, VB copies the result back into the property after the call.
    ''' </summary>
    Private Sub add_text(ByRef s As String, ByRef s1 As String, ByRef s22 As Object)
        Dim s2 As String = ""
        Dim s4 As String = ""
        ' A field still holding the s_Not placeholder is replaced rather than appended to.
        If s.Trim <> s_Not Then s2 = s

        ' An empty unit still adds one trailing space, which separates the next appended value.
        If s22 IsNot Nothing Then
            s4 = s22.ToString
            If s4 = "" Then
                s4 = " "
            Else
                s4 = " " & s4 & " "
            End If

        Else
            s4 = " "

        End If

        ' For s = "CPU ", s1 = "3.2" and s22 = "GHz", s becomes "CPU 3.2 GHz ".
        s = s2 & s1 & s4

    End Sub
    ''' <summary>
    ''' Does nothing unless the imported tree has top-level nodes. The place code goes to
    ''' compare_Device as KodPlace, while people and depot get "xxx".
    ''' </summary>
    Private Sub compare_Place(ByRef trv As TreeView, ByVal iml1 As ImageList, ByVal dr As DataRow, ByRef trvDev As TreeView, ByRef trvDev1 As TreeView, ByRef trvDev2 As TreeView, ByRef trvDev3 As TreeView, ByRef imlDev As ImageList, ByVal s_M As String)
        Dim kodp As String


        Dim kodf As String = ""
        Dim kkodf As String, kkodp As String
        Dim kodcr As String = ""
        Dim kodsrt As String = ""


        If trv.GetNodeCount(False) > 0 Then
            kkodp = dr("fldKodPlace")
            kodp = "xxx"
            kkodf = "xxx"

            ' Column names depend on TypeOfVersion: "0" uses table-qualified names, "1" plain
            ' ones, and any other value leaves firm, shop and site empty.
            If TypeOfVersion = "0" Then
                kodf = dr("tblSprPlace.fldKodFirm")
                kodcr = dr("tblSprPlace.fldKodShop")
                kodsrt = dr("tblSprPlace.fldKodSite")

            End If

            If TypeOfVersion = "1" Then
                kodf = dr("fldKodFirm")
                kodcr = dr("fldKodShop")
                kodsrt = dr("fldKodSite")
            End If

            ' Resets the per-device defaults. Text fields are emptied, code fields are filled by
            ' tblCommand1 queries ordered by name, and both dates are set to today.
            PInvNom = EmptyString
            PBillNom = EmptyString
            PBillDate = EmptyString
            PWayBillNom = EmptyString
            PWayBillDate = EmptyString
            PKodSupplier = tblCommand1("select fldKodSupplier from tblSprSupplier order by fldName")
            PKodPayer = tblCommand1("select fldKodFirm from tblSprFirm order by fldName")
            PKodAdd = tblCommand1("select fldKodAdd from tblSprDop order by fldNameDop")
            PPayNom = EmptyString
            PPayDate = EmptyString
            PKodPlacing = tblCommand1("select fldKodPlacing from tblSprPlacing order by fldName")
            PKodState = tblCommand1("select fldKodState from tblSprState order by fldName")
            PKodDriver = tblCommand1("select fldKodDriver from tblSprDriver order by fldName")
            PKodLiquidate = tblCommand1("select fldKodLiquidate from tblSprLiquidate order by fldName")
            PDatePost = Today
            PDatePlacing = Today

            ' Parentheses around trv and iml1 pass copies of the references, so compare_Device
            ' cannot reassign the caller's variables through its ByRef parameters.
            compare_Device(trvDev, trvDev1, trvDev2, trvDev3, imlDev, kkodp, kkodf, kodp, s_M, (trv), (iml1), kodf, kodcr, kodsrt)

        End If


    End Sub

    ''' <summary>
    ''' Mirrors compare_Place, but the person's code goes to compare_Device as KodPeople, and place
    ''' and depot get "xxx".
    ''' </summary>
    Private Sub compare_People(ByRef trv As TreeView, ByVal iml1 As ImageList, ByVal dr As DataRow, ByRef trvDev As TreeView, ByRef trvDev1 As TreeView, ByRef trvDev2 As TreeView, ByRef trvDev3 As TreeView, ByRef imlDev As ImageList, ByVal s_M As String)
        Dim kodp As String = ""
        Dim kodf As String = ""
        Dim kkodf, kkodp As String
        Dim kodcr As String = ""
        Dim kodsrt As String = ""
        If trv.GetNodeCount(False) > 0 Then
            kkodp = "xxx"
            kodp = "xxx"
            kkodf = dr("fldKodPeople")
            If TypeOfVersion = "0" Then
                kodf = dr("tblSprPeople.fldKodFirm")
                kodcr = dr("tblSprPeople.fldKodShop")
                kodsrt = dr("tblSprPeople.fldKodSite")
            End If
            If TypeOfVersion = "1" Then
                kodf = dr("fldKodFirm")
                kodcr = dr("fldKodShop")
                kodsrt = dr("fldKodSite")
            End If
            PInvNom = EmptyString
            PBillNom = EmptyString
            PBillDate = EmptyString
            PWayBillNom = EmptyString
            PWayBillDate = EmptyString
            PKodSupplier = tblCommand1("select fldKodSupplier from tblSprSupplier order by fldName")
            PKodPayer = tblCommand1("select fldKodFirm from tblSprFirm order by fldName")
            PKodAdd = tblCommand1("select fldKodAdd from tblSprDop order by fldNameDop")
            PPayNom = EmptyString
            PPayDate = EmptyString
            PKodPlacing = tblCommand1("select fldKodPlacing from tblSprPlacing order by fldName")
            PKodState = tblCommand1("select fldKodState from tblSprState order by fldName")
            PKodDriver = tblCommand1("select fldKodDriver from tblSprDriver order by fldName")
            PKodLiquidate = tblCommand1("select fldKodLiquidate from tblSprLiquidate order by fldName")
            PDatePost = Today
            PDatePlacing = Today
            compare_Device(trvDev, trvDev1, trvDev2, trvDev3, imlDev, kkodp, kkodf, kodp, s_M, (trv), (iml1), kodf, kodcr, kodsrt)

        End If

    End Sub
    ''' <summary>
    ''' The order of calls matters: the S values are set before add_dev, and both comparisons run
    ''' before any Say event or any add or delete.
    ''' </summary>
    Private Sub compare_Device(ByRef trv As TreeView, ByRef trv1 As TreeView, ByRef trv2 As TreeView, ByRef trv3 As TreeView, ByRef iml As ImageList, ByRef KodPlace As String, ByRef KodPeople As String, ByRef KodDepot As String, ByVal s_m As String, ByRef ProgTree As TreeView, ByRef ImgProg As ImageList, ByVal KodFirm As String, ByVal KodShop As String, ByVal KodSite As String)
        ' Snapshots the P defaults into the S fields before add_dev and add_devv run.
        SInvNom = PInvNom
        SBillNom = PBillNom
        SBillDate = PBillDate
        SWayBillNom = PWayBillNom
        SWayBillDate = PWayBillDate
        SKodSupplier = PKodSupplier
        SKodPayer = PKodPayer
        SKodAdd = PKodAdd
        SPayNom = PPayNom
        SPayDate = PPayDate
        SKodPlacing = PKodPlacing
        SKodState = PKodState
        SKodDriver = PKodDriver
        SKodLiquidate = PKodLiquidate
        SDatePost = PDatePost
        SDatePlacing = PDatePlacing
        trv.ImageList = iml
        add_dev(trv, KodPlace, KodPeople, KodDepot)
        ' The program image list is only assigned when one was given; otherwise trv1 and trv2 keep
        ' their current lists.
        If ImgProg IsNot Nothing Then
            trv1.ImageList = ImgProg
            trv2.ImageList = ImgProg
        End If

        If ProgTree IsNot Nothing Then
            ' Copies ProgTree into trv1 before the comparisons.
            set_copy(Nothing, Nothing, trv1, ProgTree)
        End If

        compare_Dev(Nothing, trv, trv1, trv2, trv3)
        compare_DevM(Nothing, trv, trv3, trv1)

        ' The boolean passed with the 00003 event always equals PDeviceNotFoundAdd, so listeners
        ' learn whether the entries in trv2 will be added next.
        If PDeviceNotFoundMag Then
            If trv2.GetNodeCount(False) > 0 Then
                If PDeviceNotFoundAdd Then
                    RaiseEvent Say("00003", KodPlace, KodPeople, s_m, "Не найдены устройства ", True, trv2, Nothing, Nothing, Nothing)
                Else
                    RaiseEvent Say("00003", KodPlace, KodPeople, s_m, "Не найдены устройства ", False, trv2, Nothing, Nothing, Nothing)
                End If
            End If
        End If
        ' Only when both difference trees are empty is the 00011 event raised.
        If (trv2.GetNodeCount(False) = 0) And (trv3.GetNodeCount(False) = 0) Then
            RaiseEvent Say("00011", KodPlace, KodPeople, s_m, "Расхождений по устройствам нет ", False, Nothing, Nothing, Nothing, Nothing)
        End If
        ' add_devv is driven from trv2, the same tree just reported with the 00003 event.
        If PDeviceNotFoundAdd Then add_devv(True, KodPlace, KodPeople, KodDepot, trv2, trv, KodFirm, KodShop, KodSite, ImgProg)
        ' The boolean passed with the 00004 event always equals PDeviceNotDelete.
        If PDeviceNotMag Then
            If trv3.GetNodeCount(False) > 0 Then
                If PDeviceNotDelete Then
                    RaiseEvent Say("00004", KodPlace, KodPeople, s_m, "Отсутствуют устройства ", True, Nothing, trv3, Nothing, Nothing)
                Else
                    RaiseEvent Say("00004", KodPlace, KodPeople, s_m, "Отсутствуют устройства ", False, Nothing, trv3, Nothing, Nothing)
                End If
            End If
        End If
        ' dele_D works from trv3, the tree reported with the 00004 event.
        If PDeviceNotDelete Then dele_D(False, trv3, trv)


    End Sub

End Class
