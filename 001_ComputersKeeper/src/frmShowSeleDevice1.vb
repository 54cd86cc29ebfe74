Imports CrystalDecisions.CrystalReports.Engine
Public Class frmShowSeleDevice1
    Inherits parent
    Dim sType As String
    Dim drarray() As System.Data.DataRow
    Dim filterExp As String
    Dim sortExp As String
    Dim odc1 As SqlClient.SqlConnection
    Dim sdaSQLType, sdaSQLModel, sdaSQLDepot As SqlClient.SqlDataAdapter
    Dim cb1, cb2, cb3 As SqlClient.SqlCommandBuilder

    Dim c As OleDb.OleDbConnection
    Dim da, da1, da2, daGrDepot As OleDb.OleDbDataAdapter
    Dim cm, cm1, cm2, cmGrDepot As OleDb.OleDbCommandBuilder
    ''' <summary>
    ''' One DataSet holds every lookup table, whichever provider branch fills it; init_comp and the
    ''' tree building read the tables by name (tblGrDepot, tblSprType, tblSprModel, tblSprDepot).
    ''' </summary>
    Dim ds As New DataSet
    Dim dr, dr1, dr2 As DataRow
    ''' <summary>
    ''' Icons for types and models are added to iml1 in the same order as their nodes are created,
    ''' so each node's image index is Images.Count - 1 at that moment.
    ''' </summary>
    Dim iml1 As New ImageList
    ''' <summary>
    ''' iml2 gets only pct1's picture, so every depot node uses image index 0.
    ''' </summary>
    Dim iml2 As New ImageList

    Dim cSQL As SqlClient.SqlConnection
    Dim daSQL, daSQL1, daSQL2, daSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQL, cmSQL1, cmSQL2, cmSQLGrDepot As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' Only element 0 of each array is read in this form, and it decides whether the type, model
    ''' and depot trees are filled at all.
    ''' </summary>
    Dim ArrGlF1(3), ArrGlF2(3), ArrGlF3(3) As Boolean

#Region " Код формы Windows "

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()
        ' init_comp must run after InitializeComponent because it uses trv1, trv2 and pct1, which
        ' InitializeComponent creates.
        init_comp()

    End Sub

#End Region


    ''' <summary>
    ''' Loads the type, model and depot lookups through the OleDb branch (TypeOfVersion "0") or the
    ''' SqlClient branch ("1"), then builds the trees; with any other TypeOfVersion no tables are
    ''' filled.
    ''' </summary>
    Private Sub init_comp()

        trv1.ImageList = iml1
        iml2.Images.Add(pct1.Image)
        trv2.ImageList = iml2
        ArrGlF1 = GlobAccess("tblSprType")
        ArrGlF2 = GlobAccess("tblSprModel")
        ArrGlF3 = GlobAccess("tblSprDepot")
        '---------------------------------------------------------------------------------------
        Dim drGr As DataRow
        Dim ss As String = ""
        ' Outside the admin group, and unless PEnableShow is set, only devices whose fldUser is
        ' the current user are counted.
        If NameGr <> Str_Name_Adm And Not (PEnableShow) Then
            ss = " tblDevice.fldUser='" & Replace(UsName, "'", "''") & "' "
        End If
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            '-------------------------------------------------
            daGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", c)
            cmGrDepot = New OleDb.OleDbCommandBuilder(daGrDepot)
            daGrDepot.Fill(ds, "tblGrDepot")
            For Each drGr In ds.Tables("tblGrDepot").Rows
                ss = ss + IIf(ss <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr("fldKodDepot") + "' "
            Next
            ' The leading " and " lets ss be appended after the fixed join condition; when ss is
            ' empty nothing is appended.
            If ss <> "" Then ss = " and " & ss
            '-------------------------------------------------

            da = New OleDb.OleDbDataAdapter("select distinctrow tblSprType.fldNameType, tblSprType.fldIcoType, tblSprType.fldKodType " & _
                                                                                "from tblDevice, tblSprType " & _
                                                                                "where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodDepot<>'xxx' " & ss & " " & _
                                                                                "order by fldNameType", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblSprType")

            da1 = New OleDb.OleDbDataAdapter("select distinctrow tblSprModel.fldNameModel, tblSprModel.fldIcoModel, tblSprModel.fldKodType " & _
                                                                                "from tblDevice, tblSprModel " & _
                                                                                "where tblDevice.fldKodModel=tblSprModel.fldKodModel  and tblDevice.fldKodDepot<>'xxx' " & ss & " " & _
                                                                                "order by fldNameModel ", c)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprModel")

            ' Depot names come from the same join and are filtered only by ss; this query has no
            ' 'xxx' condition.
            da2 = New OleDb.OleDbDataAdapter("select distinctrow tblSprDepot.fldName from tblDevice,tblSprDepot where tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & ss, c)
            cm2 = New OleDb.OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprDepot")
        End If
        ' The SQL Server branch applies the same filters, but through IN subqueries and plain
        ' DISTINCT instead of the Access-only distinctrow.
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            '-------------------------
            daSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", cSQL)
            cmSQLGrDepot = New SqlClient.SqlCommandBuilder(daSQLGrDepot)
            daSQLGrDepot.Fill(ds, "tblGrDepot")
            For Each drGr In ds.Tables("tblGrDepot").Rows
                ss = ss + IIf(ss <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drGr("fldKodDepot") + "' "
            Next
            If ss <> "" Then ss = " and " & ss

            '-------------------------
            daSQL = New SqlClient.SqlDataAdapter _
                    ("select fldNameType, fldIcoType, fldKodType " & _
                     "from tblSprType WHERE (fldKodType IN " & _
                     "(SELECT fldKodType FROM tblDevice where tblDevice.fldKodDepot<>'xxx' " & ss & " )) order by fldNameType", _
                    cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprType")

            daSQL1 = New SqlClient.SqlDataAdapter _
                    ("select fldNameModel, fldIcoModel, fldKodType " & _
                     "from tblSprModel WHERE (fldKodModel IN " & _
                     "(SELECT fldKodModel FROM tblDevice " & _
                      "where tblDevice.fldKodDepot<>'xxx' " & ss & " )) order by fldNameModel ", _
                     cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprModel")

            daSQL2 = New SqlClient.SqlDataAdapter _
                    ("select distinct tblSprDepot.fldName from tblDevice,tblSprDepot " & _
                     "where tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & ss, _
                      cSQL)
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprDepot")
        End If

        If ArrGlF1(0) = True Then
            For Each dr In ds.Tables("tblSprType").Rows
                ' The icon column is read as a byte array and decoded into an image, so the
                ' image's index matches the node created on the next line.
                iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoType"), Byte()))))
                Dim tn As New TreeNode(dr("fldNameType"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                ' Models are attached to their type by fldKodType. For example, type code '5'
                ' selects the tblSprModel rows with fldKodType = '5', sorted by model name.
                filterExp = "fldKodType = '" + dr("fldKodType") + "'" 'выражение фильтра выбора
                sortExp = "fldNameModel"
                drarray = ds.Tables("tblSprModel").Select(filterExp, sortExp, DataViewRowState.CurrentRows)

                ' When the model flag is off, type nodes are added without children.
                If ArrGlF2(0) = True Then
                    For Each dr1 In drarray
                        iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                        Dim tn1 As New TreeNode(dr1("fldNameModel"), iml1.Images.Count - 1, iml1.Images.Count - 1)
                        tn.Nodes.Add(tn1)
                    Next
                End If
                trv1.Nodes.Add(tn)
            Next
        End If
        trv1.Select()

        If ArrGlF3(0) = True Then
            For Each dr In ds.Tables("tblSprDepot").Rows
                ' Depot nodes have no icon of their own; index 0 is the pct1 image in iml2.
                Dim tn As New TreeNode(dr("fldName"), 0, 0)
                trv2.Nodes.Add(tn)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds a WHERE fragment from the checked type, model and depot nodes and stores it in
    ''' strWhere. It then resets the global codes, opens frmShowDevice and closes this dialog.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Dim Where As String = ""
        strWhere = ""
        Dim flfNot As Boolean = False
        Dim flOr As Boolean = False
        Dim WhereAll As String = ""
        Dim StrOr As String
        ' cnt counts checked types so far; cnt1 counts checked types plus checked models; j counts
        ' checked models under the current type. These counters choose the connector StrOr between
        ' clauses.
        If trv1.GetNodeCount(False) > 0 Then
            Dim cnt As Integer = 0
            Dim cnt1 As Integer = 0
            Dim j As Integer
            For i As Integer = 0 To trv1.GetNodeCount(False) - 1 Step 1
                Dim WhereType As String = ""
                If trv1.Nodes(i).Checked Then
                    cnt += 1
                    cnt1 += 1
                    WhereType = WhereType & " tblSprType.fldNameType='" & Replace(trv1.Nodes(i).Text, "'", "''") & "'"
                End If
                'получаем все выделенные строки и подставляем в строку фильтра
                If trv1.Nodes(i).GetNodeCount(False) > 0 Then
                    ' Where is reset only for a type node that has children, before its checked
                    ' models are collected.
                    Where = ""
                    j = 0
                    For i1 As Integer = 0 To trv1.Nodes(i).GetNodeCount(False) - 1 Step 1
                        If trv1.Nodes(i).Nodes(i1).Checked Then
                            j += 1
                            cnt1 += 1
                            ' The first checked model gets no leading "or"; each later one is
                            ' joined with " or ".
                            If j <= 1 Then
                                Where = Where & " tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i).Nodes(i1).Text, "'", "''") & "'"
                            Else
                                Where = Where & " or tblSprModel.fldNameModel='" & Replace(trv1.Nodes(i).Nodes(i1).Text, "'", "''") & "'"
                            End If
                        End If
                    Next
                End If
                '--------------------------

                If cnt <= 1 Then
                    StrOr = ""
                Else
                    StrOr = " or "
                End If

                ' A type checked together with some of its models gives, for example,
                ' ((tblSprType.fldNameType='Printer') and ( tblSprModel.fldNameModel='A' or
                ' tblSprModel.fldNameModel='B')).
                If Len(WhereType) > 0 And Len(Where) > 0 Then
                    ' Forces " or " when WhereAll already has text but the connector is empty, so
                    ' two clauses are never run together.
                    If Trim(WhereAll).Length > 0 And Trim(StrOr).Length = 0 Then
                        StrOr = " or "
                    End If
                    WhereAll = WhereAll & StrOr & "((" & WhereType & ") and (" & Where & "))"
                End If
                ' Once any model has been counted alongside at most one type, later clauses are
                ' joined with " or "; with no checked type and several models, the connector is a
                ' single space.
                If cnt <= 1 And cnt1 > 1 Then
                    StrOr = " or "
                End If
                If cnt < 1 And j > 1 Then
                    StrOr = " "
                End If
                ' A type checked without any checked models adds only its name condition.
                If Len(WhereType) > 0 And Len(Where) = 0 Then
                    WhereAll = WhereAll & StrOr & WhereType
                End If
                ' Models checked without their type are added as one parenthesised OR group.
                If Len(WhereType) = 0 And Len(Where) > 0 Then
                    If Trim(WhereAll).Length > 0 And Trim(StrOr).Length = 0 Then
                        StrOr = " or "
                    End If
                    WhereAll = WhereAll & StrOr & "(" & Where & ")"
                End If

            Next
        End If
        'SKLAD
        'получаем все выделенные строки и подставляем в строку фильтра
        Dim n As Integer = 0
        ' Checked depots are counted first, so the loop below can leave out " or " after the last
        ' one.
        For Each nd As TreeNode In trv2.Nodes
            If nd.Checked Then
                n = n + 1
            End If
        Next
        Dim i2 As Integer = 0
        If n > 0 Then
            ' The depot group is ANDed with the type and model part, or stands alone. For example,
            ' depots X and Y give " and (  tblSprDepot.fldName='X'  or  tblSprDepot.fldName='Y'
            ' )".
            If Trim(WhereAll).Length > 0 Then
                WhereAll = WhereAll & " and ( "
            Else
                WhereAll = WhereAll & " ( "
            End If
            For Each nd As TreeNode In trv2.Nodes
                If nd.Checked Then
                    i2 = i2 + 1
                    WhereAll = WhereAll & " tblSprDepot.fldName='" & Replace(nd.Text, "'", "''") & "' "
                    If i2 < n Then WhereAll = WhereAll & " or "
                End If
            Next
            WhereAll = WhereAll & " )"
        End If

        strWhere = WhereAll
        ' With nothing checked, an always-true condition is used in each dialect: Access accepts
        ' the literal true, while SQL Server gets a column compared with itself.
        If strWhere = "" Then
            If TypeOfVersion = "0" Then strWhere = " true "
            If TypeOfVersion = "1" Then strWhere = " tblDevice.fldKodDevice=tblDevice.fldKodDevice "
        End If
        ' The people, place, firm, shop and site codes are reset to "xxx" before the result form
        ' opens.
        strKodPeople = "xxx"
        strKodPlace = "xxx"
        strKodDepot = "xxx"
        ' Exactly one checked depot takes its code from a lookup by name; otherwise strKodDepot
        ' takes the result of setZn over all depots.
        If n = 1 Then
            For Each nd As TreeNode In trv2.Nodes
                If nd.Checked Then
                    strKodDepot = tblCommand1("select fldKodDepot from tblSprDepot where tblSprDepot.fldName='" & Replace(nd.Text, "'", "''") & "' ")
                End If
            Next
        Else
            strKodDepot = setZn("select * from tblSprDepot")
        End If
        strKodFirm = "xxx"
        strKodShop = "xxx"
        strKodSite = "xxx"

        Dim fd As frmShowDevice = New frmShowDevice
        ' The result form becomes an MDI child of this dialog's owner rather than of this dialog,
        ' which closes right after.
        fd.MdiParent = Me.Owner
        fd.Show()

        ' strWhere is cleared only after Show returns, and the dialog then closes.
        strWhere = ""
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Expands every type node to show its models; Button2 collapses them again.
        trv1.ExpandAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.CollapseAll()
    End Sub
End Class
