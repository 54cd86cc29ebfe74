' Builds a checkable tree of device types, each with its device models, then turns the user's
' checked nodes into a SQL filter for a people form. The constructor runs init_comp, which picks
' the OleDb or SqlClient path from TypeOfVersion. It fills tblGrFirm, tblSprType and tblSprModel
' into ds with parameterized queries and adds the icons to iml1. btn1_Click walks the tree to
' build strWhere, opens frmSprPeopleNew as an MDI child of Owner, then clears strWhere and closes
' the form.
Imports System.Data.SqlClient
Public Class frmShowSeleDevice
    Inherits parent
    Dim drarray() As DataRow
    Dim filterExp, sortExp As String
    Dim c As OleDb.OleDbConnection
    Dim da, da1, daGrFirm As OleDb.OleDbDataAdapter
    Dim cm, cm1, cmGrFirm As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' Shared by both connection types; init_comp fills tblGrFirm, tblSprType and tblSprModel here,
    ''' and the tree is built from the last two.
    ''' </summary>
    Dim ds As New DataSet
    Dim cSQL As SqlConnection
    Dim daSQL, daSQL1, daSQLGrFirm As SqlDataAdapter
    Dim cmSQL, cmSQL1, cmSQLGrFirm As SqlCommandBuilder

    ''' <summary>
    ''' Filled from GlobAccess; only element 0 is read, and it decides whether type nodes and model
    ''' nodes are shown.
    ''' </summary>
    Dim ArrGlF1(3), ArrGlF2(3) As Boolean
    ''' <summary>
    ''' Holds one image per tree node in insertion order, so each node's image index is the count
    ''' just after its icon is added.
    ''' </summary>
    Dim iml1 As New ImageList
    Dim dr, dr1 As DataRow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because init_comp uses trv1, which the designer
        ' creates.
        init_comp()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Маркер параметра запроса для текущего типа подключения
    Private Function ParamMark(ByVal index As Integer) As String
        If TypeOfVersion = "1" Then
            Return "@p" & index
        End If
        Return "?"
    End Function

    Private Sub AddWhereParams(ByVal cmd As System.Data.Common.DbCommand, ByVal values As List(Of Object))
        Dim i As Integer
        Dim prm As System.Data.Common.DbParameter
        For i = 0 To values.Count - 1
            prm = cmd.CreateParameter()
            prm.ParameterName = "@p" & i
            prm.Value = values(i)
            cmd.Parameters.Add(prm)
        Next
    End Sub

    Private Sub init_comp()

        trv1.ImageList = iml1

        Dim where_comp As String = ""
        Dim where_values As New List(Of Object)
        Dim nd1, nd2 As TreeNode

        ' Outside the admin group, and without PEnableShow, only devices whose fldUser equals
        ' UsName are listed; this value takes parameter slot 0.
        If NameGr <> Str_Name_Adm And Not PEnableShow Then
            where_comp = " tblDevice.fldUser=" & ParamMark(where_values.Count) & " "
            where_values.Add(CStr(UsName))
        End If

        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            daGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
            daGrFirm.SelectCommand.Parameters.AddWithValue("?", CStr(KodGr))
            cmGrFirm = New OleDb.OleDbCommandBuilder(daGrFirm)
            daGrFirm.Fill(ds, "tblGrFirm")


            Dim dr As DataRow
            ' Each firm code in the current group adds one exclusion, joined with " and ". For
            ' example, a user filter plus firms F1 and F2 gives fldUser=@p0 and fldKodFirm<>@p1
            ' and fldKodFirm<>@p2, with values [UsName, F1, F2].
            For Each dr In ds.Tables("tblGrFirm").Rows
                where_comp = where_comp & IIf(where_comp <> "", " and ", "") & " tblDevice.fldKodFirm<>" & ParamMark(where_values.Count) & " "
                where_values.Add(dr("fldKodFirm").ToString())
            Next
            ' The prefix lets the fragment follow the fixed join condition; when there are no
            ' restrictions it stays empty.
            If where_comp <> "" Then
                where_comp = " and " & where_comp
            End If
            ' DISTINCTROW is Access SQL syntax and removes the repeats from joining every device
            ' to its type. kod_ShowDevice 1 adds a condition on fldKodPlace, 2 adds one on
            ' fldKodPeople, and other values add none.
            da = New OleDb.OleDbDataAdapter("select distinctrow tblSprType.fldNameType, tblSprType.fldIcoType, tblSprType.fldKodType from tblDevice, tblSprType where tblDevice.fldKodType=tblSprType.fldKodType " & " and " & IIf(kod_ShowDevice = 1, " tblDevice.fldKodPlace<>'xxx' ", IIf(kod_ShowDevice = 2, " tblDevice.fldKodPeople<>'xxx' ", "")) & where_comp & " order by fldNameType", c)
            ' Both adapters reuse the same where_comp text, so each gets its own copy of the same
            ' ordered values.
            AddWhereParams(da.SelectCommand, where_values)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblSprType")

            da1 = New OleDb.OleDbDataAdapter("select distinctrow tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprModel.fldKodType from tblDevice, tblSprModel where tblDevice.fldKodModel=tblSprModel.fldKodModel " & " and " & IIf(kod_ShowDevice = 1, " tblDevice.fldKodPlace<>'xxx' ", IIf(kod_ShowDevice = 2, " tblDevice.fldKodPeople<>'xxx' ", "")) & where_comp & " order by fldNameModel", c)
            AddWhereParams(da1.SelectCommand, where_values)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprModel")

        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", cSQL)
            daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", CStr(KodGr))
            cmSQLGrFirm = New SqlCommandBuilder(daSQLGrFirm)

            daSQLGrFirm.Fill(ds, "tblGrFirm")


            Dim dr As DataRow
            For Each dr In ds.Tables("tblGrFirm").Rows
                where_comp = where_comp & IIf(where_comp <> "", " and ", "") & " tblDevice.fldKodFirm<>" & ParamMark(where_values.Count) & " "
                where_values.Add(dr("fldKodFirm").ToString())
            Next
            If where_comp <> "" Then
                where_comp = " and " & where_comp
            End If

            ' SQL Server has no DISTINCTROW, so this path selects the types whose code appears in
            ' a device subquery instead of using a join.
            daSQL = New SqlDataAdapter("select fldNameType, fldIcoType, fldKodType from tblSprType WHERE (fldKodType IN (SELECT fldKodType FROM tblDevice  where " & IIf(kod_ShowDevice = 1, " tblDevice.fldKodPlace<>'xxx' ", IIf(kod_ShowDevice = 2, " tblDevice.fldKodPeople<>'xxx' ", "")) & where_comp & " )) order by fldNameType", cSQL)
            AddWhereParams(daSQL.SelectCommand, where_values)
            cmSQL = New SqlCommandBuilder(daSQL)

            daSQL.Fill(ds, "tblSprType")
            daSQL1 = New SqlDataAdapter("select fldNameModel, fldIcoModel, fldKodType from tblSprModel WHERE (fldKodModel IN (SELECT fldKodModel FROM tblDevice where " & IIf(kod_ShowDevice = 1, " tblDevice.fldKodPlace<>'xxx' ", IIf(kod_ShowDevice = 2, " tblDevice.fldKodPeople<>'xxx' ", "")) & where_comp & " )) order by fldNameModel", cSQL)
            AddWhereParams(daSQL1.SelectCommand, where_values)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprModel")

        End If
        ArrGlF1 = GlobAccess("tblSprType")
        ArrGlF2 = GlobAccess("tblSprModel")
        ' If viewing types is not allowed, the tree stays empty and nothing can be checked.
        If ArrGlF1(0) = True Then 'Права на просмотр типов устройств
            Dim s As System.IO.Stream
            For Each dr In ds.Tables("tblSprType").Rows
                ' fldIcoType is cast straight to a byte array, so a null icon column would fail
                ' here.
                s = New System.IO.MemoryStream(DirectCast(dr("fldIcoType"), Byte()))
                iml1.Images.Add(System.Drawing.Image.FromStream(s))

                nd1 = New TreeNode(CStr(dr("fldNameType")), iml1.Images.Count - 1, iml1.Images.Count - 1)

                'берем только строки, отвечающие условию выбора
                filterExp = "fldKodType = '" & dr("fldKodType") & "'"
                'задаем порядок сортировки строк
                sortExp = "fldNameModel"
                'Select - метод, который возвращает массив строк объекта
                'DataRow
                drarray = ds.Tables("tblSprModel").Select(filterExp, sortExp, DataViewRowState.CurrentRows)
                If ArrGlF2(0) = True Then 'Права на просмотр моделей устройств
                    For Each dr1 In drarray
                        s = New System.IO.MemoryStream(DirectCast(dr1("fldIcoModel"), Byte()))
                        iml1.Images.Add(System.Drawing.Image.FromStream(s))
                        nd2 = New TreeNode(CStr(dr1("fldNameModel")), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        nd1.Nodes.Add(nd2)
                    Next
                End If
                ' The type node is added even when model viewing is denied; it then simply has no
                ' children.
                trv1.Nodes.Add(nd1)
            Next
        End If
        trv1.Select()
    End Sub

    ''' <summary>
    ''' Turns the checks into strWhere. A checked type with checked models gives ((type) and
    ''' (models)), and several checked models under one type are joined with or. For example, A
    ''' checked with M1, and B unchecked with M2 and M3, gives ((A) and (M1)) or (M2 or M3).
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' q counts checked type nodes, j counts all checked nodes, and k counts checked models
        ' under the current type.
        Dim strWhere2 As String = "", i, j, k, m, q As Integer
        strWhere = ""
        Dim fl_Model, fl_Device As Boolean

        fl_Model = False
        fl_Device = False

        Dim strDevice = ""
        Dim fldOperator As String
        Dim tmpStrWh As String
        If trv1.GetNodeCount(False) > 0 Then
            q = 0
            j = 0
            For i = 0 To trv1.GetNodeCount(False) - 1
                tmpStrWh = ""
                If trv1.Nodes(i).Checked = True Then
                    q = q + 1
                    j = j + 1
                    ' Single quotes in node text are doubled so a name containing an apostrophe
                    ' stays inside the SQL string literal.
                    tmpStrWh = tmpStrWh & " tblSprType.fldNameType" & "='" & trv1.Nodes(i).Text.Replace("'", "''") & "'"
                End If
                If trv1.Nodes(i).GetNodeCount(False) > 0 Then
                    strWhere2 = ""
                    k = 0
                    For m = 0 To trv1.Nodes(i).GetNodeCount(False) - 1
                        If trv1.Nodes(i).Nodes(m).Checked = True Then
                            k = k + 1
                            j = j + 1
                            If k <= 1 Then
                                strWhere2 = strWhere2 & " tblSprModel.fldNameModel" & "='" & trv1.Nodes(i).Nodes(m).Text.Replace("'", "''") & "'"
                            Else
                                strWhere2 = strWhere2 & " or tblSprModel.fldNameModel" & "='" & trv1.Nodes(i).Nodes(m).Text.Replace("'", "''") & "'"
                            End If
                        End If
                    Next
                End If
                ' The first checked type needs no joiner; later ones are preceded by or.
                If q <= 1 Then
                    fldOperator = ""
                Else
                    fldOperator = " or "
                End If

                If Len(tmpStrWh) > 0 And Len(strWhere2) > 0 Then
                    ' Forces an or when text already exists but no joiner was chosen, so two
                    ' conditions are never run together.
                    If Trim(strDevice).Length > 0 And Trim(fldOperator).Length = 0 Then fldOperator = " or "
                    strDevice = strDevice & fldOperator & "((" & tmpStrWh & ") and (" & strWhere2 & "))"
                End If

                ' Once more than one node is checked, later fragments are joined with or, even if
                ' only one type is checked.
                If q <= 1 And j > 1 Then
                    fldOperator = " or "
                End If

                If q < 1 And k > 1 Then
                    fldOperator = " "
                End If
                If Len(tmpStrWh) > 0 And Len(strWhere2) = 0 Then
                    strDevice = strDevice & fldOperator & tmpStrWh
                End If
                If Len(tmpStrWh) = 0 And Len(strWhere2) > 0 Then
                    If Trim(strDevice).Length > 0 And Trim(fldOperator).Length = 0 Then fldOperator = " or "
                    strDevice = strDevice & fldOperator & "(" & strWhere2 & ")"
                End If
            Next
        End If
        ' strWhere is a shared value, set before the child form is created and shown and reset
        ' just after Show returns.
        strWhere = strDevice
        Select Case kod_ShowDevice
            Case 1

                Dim ch As New frmSprPeopleNew
                ch.MdiParent = Owner

                ch.Show()

            Case 2
                Dim ch1 As New frmSprPeopleNew
                ch1.MdiParent = Owner

                ch1.Show()
            ' For kod_ShowDevice 3, or any other value, no form opens and the filter is discarded.
            Case 3

        End Select
        strWhere = ""
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv1.ExpandAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.CollapseAll()
    End Sub
End Class
