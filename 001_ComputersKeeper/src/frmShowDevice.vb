Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Form that shows devices as a tree. A child node is a component whose fldKodDevice1 equals its
''' container's fldKodDevice, and top-level devices carry "xxx" there. Every database step is
''' written twice: once for OleDb (TypeOfVersion "0", connection string S_Con) and once for
''' SqlClient (TypeOfVersion "1", S_Con1). Both branches share the single DataSet ds. Batch actions
''' (move, delete, take out of a container, put into one) walk the checked nodes, change the
''' database first and mark nodes with SetDele or SetRemove. They restructure the tree only
''' afterwards, in a separate pass.
''' </summary>
Public Class frmShowDevice
    Inherits parent
    ''' <summary>
    ''' OleDb objects, used only in the TypeOfVersion "0" branches. da reads device rows, and nearly
    ''' every action rewrites its select text. da1 saves tblHistoryMove rows. da2 and da3 look up
    ''' tblSprPlace and tblSprPeople. da4 saves new device rows built on the table named tblDevice1
    ''' in ds.
    ''' </summary>
    Private c As OleDbConnection
    Private da, da1, da2, da3, da4 As OleDbDataAdapter
    ''' <summary>
    ''' Command builders are paired one to one with the adapters above. Each is created right after
    ''' its adapter and kept in a field for the life of the form.
    ''' </summary>
    Private cm, cm1, cm2, cm3, cm4 As OleDbCommandBuilder
    ''' <summary>
    ''' Shared DataSet. Tables(0) is the device table and holds whatever device query ran last. Most
    ''' actions call ds.Clear first, which empties the rows of every table in it, including
    ''' tblHistoryMove, tblDevice1, tblSprPlace and tblSprPeople. The columns are kept, so NewRow on
    ''' those tables keeps working after a clear.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Form-level rows reused as scratch by several methods; none of them carries meaning from one
    ''' call to the next.
    ''' </summary>
    Private dr, dr1, dr2, dr3 As DataRow

    ''' <summary>
    ''' SqlClient counterparts of the OleDb fields above, with the same roles, used in the
    ''' TypeOfVersion "1" branches.
    ''' </summary>
    Private cSQL As SqlConnection
    Private daSQL, daSQL1, daSQL2, daSQL3, daSQL4 As SqlDataAdapter
    Private cmSQL, cmSQL1, cmSQL2, cmSQL3, cmSQL4 As SqlCommandBuilder

    ''' <summary>
    ''' One icon per tree node, decoded from fldIcoModel. Images are only appended or replaced in
    ''' place and never removed here, so a node's ImageIndex stays valid after other nodes leave the
    ''' tree.
    ''' </summary>
    Private iml1 As New ImageList()
    ''' <summary>
    ''' Holds the single image shown at index 0 beside every message in lsv1.
    ''' </summary>
    Private iml2 As New ImageList()
    ''' <summary>
    ''' Access flags for tblDevice returned by GlobAccess, read at indexes 0 to 3. Index 0 gates
    ''' building the tree and the details item. Index 1 gates the delete button, index 2 adding and
    ''' copying, and index 3 the move and container buttons.
    ''' </summary>
    Private ArrGlF1(3) As Boolean
    ''' <summary>
    ''' Node found under the mouse at the last MouseDown on the tree.
    ''' </summary>
    Private mySel As TreeNode = Nothing
    ''' <summary>
    ''' The location codes are copied from the globals when the form is constructed. The selection
    ''' dialogs in moveX later overwrite strKodPlace, strKodPeople and strKodDepot, but this form
    ''' keeps the place, person and depot it was opened for. New devices take these codes, and moveX
    ''' compares the chosen target against them.
    ''' </summary>
    Private StrKodPlaceDev As String = strKodPlace, StrKodPeopleDev As String = strKodPeople, StrKodDepotDev As String = strKodDepot, StrKodFirmDev As String = strKodFirm, StrKodShopDev As String = strKodShop
    Private StrKodSiteDev As String = strKodSite, StrKodDeviceDev As String = strKodDevice
    ''' <summary>
    ''' Values returned by frmShowPlacing for one batch. They are kept here so the dialog is shown
    ''' once per batch and the same values reach every device in it. Each E flag says whether its
    ''' field is written, and all flags start True.
    ''' </summary>
    Private StrShowDatePlacingF As Date
    Private StrShowFioPlacingF, StrShowKodPlacingF, StrShowKodStateF, StrShowLiquidateF, StrShowKodLiquidateF, StrShowNoteF As String
    Private EShowDatePlacingF As Boolean = True, EShowFioPlacingF As Boolean = True, EShowKodPlacingF As Boolean = True, EShowKodStateF As Boolean = True
    Private EShowLiquidateF As Boolean = True, EShowKodLiquidateF As Boolean = True, EShowNoteF As Boolean = True
    ''' <summary>
    ''' Snapshot of the global ShowDev taken before init_comp sets it to False. Field initializers
    ''' run right after MyBase.New, before the rest of the constructor.
    ''' </summary>
    Private MShowDev As Boolean = ShowDev
    ''' <summary>
    ''' Node whose device code equals StrKodDeviceDev, found while add_compl builds the tree and
    ''' selected when loading ends.
    ''' </summary>
    Private SelDev As MDev = Nothing
    ''' <summary>
    ''' The order matters here. Field initializers (the location snapshot and MShowDev) run after
    ''' MyBase.New, InitializeComponent then creates the controls, and only then can init_comp touch
    ''' the buttons, lists and tree.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Applies the access flags, prepares both image lists and the message column, and builds the
    ''' device query for the active provider. It then fills ds, prepares the helper adapters and
    ''' builds the tree.
    ''' </summary>
    Private Sub init_comp()
        ShowDev = False
        ArrGlF1 = GlobAccess("tblDevice")
        ' Without right 3, all four buttons that move devices or change containment start
        ' disabled. trv1_AfterSelect later re-evaluates them per node from the same flags.
        If ArrGlF1(3) = False Then
            Button4.Enabled = False
            Button3.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
        End If
        If ArrGlF1(1) = False Then
            Button5.Enabled = False
        End If
        If ArrGlF1(2) = False Then
            Button8.Enabled = False
        End If
        ' The tree's icons come from iml1, which add_compl and the add and copy handlers append
        ' to, one image per node.
        trv1.ImageList = iml1

        iml2.Images.Add(pct1.Image)
        lsv1.SmallImageList = iml2
        lsv1.View = View.Details
        ' lsv1 is a one-column detail list that holds only batch messages; addMessage adds each of
        ' them with image 0 of iml2.
        lsv1.Columns.Add("Ошибки, возникшие в ходе выполнения обработки группы устройств", 1000, HorizontalAlignment.Left)

        If (TypeOfVersion = "0") Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("", c)
            ' The default query keeps devices matching all three location codes of this form,
            ' joined to their type, model and state rows. The state colour columns come first in
            ' the select list. The three codeParam calls append the parameters in the same order
            ' as their placeholders, which OleDb needs because it matches "?" by position.
            da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where " & _
                                        "tblDevice.fldKodPlace=" & codeParam(da.SelectCommand, "fldKodPlace", StrKodPlaceDev) & " and tblDevice.fldKodPeople=" & codeParam(da.SelectCommand, "fldKodPeople", StrKodPeopleDev) & " and tblDevice.fldKodDepot=" & codeParam(da.SelectCommand, "fldKodDepot", StrKodDepotDev) & " " & _
                                        "and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                        "AND tblDevice.fldKodState=tblSprState.fldKodState "
            ' A non-empty global strWhere replaces the location filter. The three bound parameters
            ' are dropped, and the condition is pasted in as text with tblSprDepot joined, so it
            ' may refer to depot columns.
            If strWhere <> "" Then
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where " & _
                                                    "tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    " and tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                                                    " AND tblDevice.fldKodState=tblSprState.fldKodState " & _
                                                    "and ( " & strWhere & " ) "
            End If
            ' Warranty mode overrides both earlier queries and binds two dates from d_x1 and d_x2.
            ' Placeholders inside strWhere are matched by position under OleDb, so they must
            ' appear in the order fldGarTo and fldGarTo1 are added. CDate throws when either value
            ' cannot be read as a date.
            If PShowGarTo = True Then
                da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState " & _
                                                "where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                "AND tblDevice.fldKodState=tblSprState.fldKodState " & _
                                                " and ( " & strWhere & " ) "
                Me.Text = "Данные по устройствам с истекающим сроком гарантии"
                da.SelectCommand.Parameters.Clear()
                da.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1))
                da.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2))
            End If
            ' The ORDER BY is appended after the builder is created. Rows load sorted by type
            ' name, model name, serial number, inventory number and state, though add_compl sorts
            ' each tree level by type and model name again.
            cm = New OleDbCommandBuilder(da)
            da.SelectCommand.CommandText &= " order by tblSprType.fldNameType, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldKodState "
            ' OleDb Fill without a table name creates the default table. It is the first table in
            ' ds, so later code reaches it as Tables(0), while the SqlClient branch names it
            ' tblDevice.
            da.Fill(ds)
            ' Filling by fldKodMove='xxx' brings the tblHistoryMove columns into ds, which moveX
            ' needs in order to call NewRow on that table. da1 is the adapter the history rows are
            ' later saved through.
            da1 = New OleDbDataAdapter("select * from tblHistoryMove where fldKodMove='xxx' ", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblHistoryMove")
            ' da2 and da3 are not filled here. moveX replaces their select text with a
            ' parameterized one-row lookup each time it needs the old workplace or person.
            da2 = New OleDbDataAdapter("select * from tblSprPlace  ", c)
            cm2 = New OleDbCommandBuilder(da2)
            da3 = New OleDbDataAdapter("select * from tblSprPeople  ", c)
            cm3 = New OleDbCommandBuilder(da3)
            ' da4 reads tblDevice into a second table, tblDevice1, selected by a code of 'xxx'.
            ' New device rows are built on this table and saved through da4, apart from Tables(0),
            ' whose columns come from the joined query.
            da4 = New OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cm4 = New OleDbCommandBuilder(da4)
            da4.Fill(ds, "tblDevice1")
        End If

        ' Same steps as the OleDb branch. codeParam returns "@"-prefixed parameter names here, and
        ' that placeholder syntax is the only difference in the query text.
        If (TypeOfVersion = "1") Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("", cSQL)
            daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where " & _
                                        "tblDevice.fldKodPlace=" & codeParam(daSQL.SelectCommand, "fldKodPlace", StrKodPlaceDev) & " and tblDevice.fldKodPeople=" & codeParam(daSQL.SelectCommand, "fldKodPeople", StrKodPeopleDev) & " and tblDevice.fldKodDepot=" & codeParam(daSQL.SelectCommand, "fldKodDepot", StrKodDepotDev) & " " & _
                                        "and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                        "AND tblDevice.fldKodState=tblSprState.fldKodState "
            If strWhere <> "" Then
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where " & _
                                                    "tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                    " and tblDevice.fldKodDepot=tblSprDepot.fldKodDepot " & _
                                                   "AND tblDevice.fldKodState=tblSprState.fldKodState " & _
                                                    "and ( " & strWhere & " ) "
            End If
            If PShowGarTo = True Then
                daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where " & _
                                                "tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                                "AND tblDevice.fldKodState=tblSprState.fldKodState " & _
                                                " and ( " & strWhere & " ) "
                Me.Text = "Данные по устройствам с истекающим сроком гарантии"
                daSQL.SelectCommand.Parameters.Clear()
                daSQL.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1))
                daSQL.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2))
            End If
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.SelectCommand.CommandText &= " order by tblSprType.fldNameType, tblSprModel.fldNameModel, tblDevice.fldSerNom, tblDevice.fldInvNom, tblDevice.fldKodState "
            ' Named tblDevice here, and still the first table added to ds, so Tables(0) points at
            ' it in both branches.
            daSQL.Fill(ds, "tblDevice")
            daSQL1 = New SqlDataAdapter("select * from tblHistoryMove where fldKodMove='xxx' ", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblHistoryMove")
            daSQL2 = New SqlDataAdapter("select * from tblSprPlace  ", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL3 = New SqlDataAdapter("select * from tblSprPeople  ", cSQL)
            cmSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL4 = New SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQL4 = New SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds, "tblDevice1")
        End If

        ' Without right 0 the query has run but the tree stays empty.
        If ArrGlF1(0) = True Then
            add_dev()
        End If
        ' SelDev is set by add_compl when a loaded device has the code the form was opened with.
        ' Selecting it raises AfterSelect, which sets the buttons for that node.
        If SelDev IsNot Nothing Then
            trv1.SelectedNode = SelDev
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the node under the cursor, whatever the mouse button, makes the context menu and
    ''' buttons act on the node that was clicked rather than the previous selection.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' GetNodeAt returns Nothing over empty space, and the current selection is then left as it
        ' is.
        mySel = trv1.GetNodeAt(e.X, e.Y)
        If mySel IsNot Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Builds an extra row filter for users outside the admin group, then rebuilds the tree from
    ''' ds.Tables(0), starting from the rows whose fldKodDevice1 is "xxx". For the admin group the
    ''' filter stays empty.
    ''' </summary>
    Private Sub add_dev()
        If ds.Tables(0).Rows.Count > 0 Then
            Dim Str As String = ""
            ' The filter excludes every firm listed in tblGrFirm and every depot in tblGrDepot for
            ' the user's group KodGr. Without PEnableShow it also keeps only the user's own rows.
            ' These reads go through new adapters on a separate connection into the local ds1, so
            ' ds is not touched.
            If NameGr <> Str_Name_Adm Then
                Dim ds1 As New DataSet
                If (TypeOfVersion = "0") Then
                    Dim c1 As New OleDbConnection(S_Con)
                    Dim daOle1 As New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c1)
                    daOle1.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                    Dim cmOle1 As New OleDbCommandBuilder(daOle1)
                    daOle1.Fill(ds1, "tblGrFirm")
                    Dim daOle2 As New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", c1)
                    daOle2.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                    Dim cmOle2 As New OleDbCommandBuilder(daOle2)
                    daOle2.Fill(ds1, "tblGrDepot")
                End If

                If (TypeOfVersion = "1") Then
                    Dim c1 As New SqlConnection(S_Con1)
                    Dim daSQL1 As New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", c1)
                    daSQL1.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                    Dim cmSQL1 As New SqlCommandBuilder(daSQL1)
                    daSQL1.Fill(ds1, "tblGrFirm")
                    Dim daSQL2 As New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", c1)
                    daSQL2.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                    Dim cmSQL2 As New SqlCommandBuilder(daSQL2)
                    daSQL2.Fill(ds1, "tblGrDepot")
                End If

                Dim dr1 As DataRow
                For Each dr1 In ds1.Tables("tblGrFirm").Rows
                    ' Each term after the first is joined with " and ", and the whole string then
                    ' gets a leading " and ", because add_compl appends it after its own
                    ' condition. Example with firm A and depot B: " fldKodFirm<>'A'  and
                    ' fldKodDepot<>'B' " becomes " and  fldKodFirm<>'A'  and  fldKodDepot<>'B' ".
                    ' With no rows and PEnableShow True, Str stays empty.
                    Str = Str + IIf(Str <> "", " and ", "") + " fldKodFirm<>'" + dr1("fldKodFirm") + "' "
                Next
                For Each dr1 In ds1.Tables("tblGrDepot").Rows
                    Str = Str + IIf(Str <> "", " and ", "") + " fldKodDepot<>'" + dr1("fldKodDepot") + "' "
                Next
                If PEnableShow = False Then
                    Str = Str + IIf(Str <> "", " and ", "") + " tblDevice.fldUser='" + UsName + "' "
                End If
                Str = IIf(Str <> "", " and ", "") + Str
            End If
            ' The tree is cleared in both branches, so an empty result shows an empty tree rather
            ' than the previous nodes.
            trv1.Nodes.Clear()
            add_compl(Nothing, "xxx", Str)
        Else
            trv1.Nodes.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Recursively adds the rows whose fldKodDevice1 equals fexp, as children of t, or as roots
    ''' when t is Nothing. The same filter f1 is passed to every level. A component excluded by it
    ''' is therefore dropped together with all of its own components, even when its container is
    ''' shown. Rows come from memory through DataTable.Select, so building the tree runs no queries.
    ''' </summary>
    Private Sub add_compl(ByRef t As MDev, ByVal fexp As String, ByVal f1 As String)
        Dim sel1(1500) As Byte
        ' Example for the roots with the filter above: "fldKodDevice1 = 'xxx'  and
        ' fldKodFirm<>'A'  and  fldKodDepot<>'B' ". Trim removes spaces around the parent code
        ' before it is quoted.
        Dim ss As String = "fldKodDevice1 = '" & Trim(fexp) & "' " & f1
        Dim ss1 As String
        ss1 = "fldNameType, fldNameModel"
        ' Each level is ordered by type name, then model name, and CurrentRows leaves out rows
        ' already deleted in ds.
        Dim arr_dr1() As DataRow = ds.Tables(0).Select(ss, ss1, DataViewRowState.CurrentRows)
        If arr_dr1.Length > 0 Then
            Dim t1 As MDev
            ' The loop variable is the form field dr. The recursive call reassigns it, but that
            ' does not disturb this loop: each pass takes its row from the enumerator, and dr is
            ' not read after the call.
            For Each dr In arr_dr1
                t1 = New MDev
                t1.SetString(dr)
                If t1.KodDevice = StrKodDeviceDev Then SelDev = t1
                ' The fldIcoModel bytes are decoded into a new image appended to iml1. The node
                ' takes the last position, Count - 1, so with five images already present it gets
                ' index 5. A DBNull value fails the Byte() conversion and throws.
                iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoModel"), Byte()))))
                t1.ImageIndex = iml1.Images.Count - 1
                t1.SelectedImageIndex = iml1.Images.Count - 1
                ' Children are attached to t1 before t1 itself is attached, so each subtree is
                ' complete before it reaches the tree view.
                add_compl(t1, dr("fldKodDevice"), f1)
                If t Is Nothing Then
                    trv1.Nodes.Add(t1)
                Else
                    t.Nodes.Add(t1)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the details dialog for the selected device after checking that it still exists. An
    ''' empty string from tblCommand1 counts as not found, and the node is then removed with a
    ''' message. The dialog learns which device to show from the global strKod values set just
    ''' before.
    ''' </summary>
    Private Sub item_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Details.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            strTextType = t.SType
            strTextModel = t.SModel
            strKodType = t.SKodType
            strKodModel = t.SKodModel
            strKodDevice = t.KodDevice
            If tblCommand1("select * from tblDevice where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                enable_Device = False
                Dim frmDetails As New frmDetailsDevice
                frmDetails.ShowDialog(Me)
                ' frmDetailsDevice sets enable_Device to True when the device should be refreshed;
                ' only then is the row reloaded. The flag is reset so the next dialog starts from
                ' False.
                If enable_Device = True Then
                    enable_Device = False
                    Try
                        ' Errors from Clear are ignored, here and at every other ds.Clear in this
                        ' form.
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If (TypeOfVersion = "0") Then
                        da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                      "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                      "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
                        da.Fill(ds)
                    End If

                    If (TypeOfVersion = "1") Then
                        daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                      "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                      "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
                        daSQL.Fill(ds, "tblDevice")
                    End If
                    ' The reloaded row updates the node through SetString and replaces its icon at
                    ' the same ImageIndex, so no image is appended. If the reload finds no row,
                    ' the device was removed meanwhile and its node goes too.
                    If ds.Tables(0).Rows.Count > 0 Then
                        dr = ds.Tables(0).Rows(0)
                        t.SetString(dr)
                        iml1.Images(t.ImageIndex) = Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoModel"), Byte())))
                    Else
                        lsv1.Items.Clear()
                        addMessage(t.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                        t.Remove()
                    End If
                End If
            Else
                lsv1.Items.Clear()
                addMessage(t.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                t.Remove()
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        moveX(1)
    End Sub

    ''' <summary>
    ''' Moves the checked root devices to one person (kMove 1), workplace (2) or depot (3). The
    ''' target is chosen once, in a dialog at the first eligible device, and reused for the rest.
    ''' Only roots are scanned, so a checked component inside a container is neither counted nor
    ''' moved on its own; it moves with its container through moveOn. Each moved device leaves this
    ''' location, so its node is marked and removed after the loop.
    ''' </summary>
    Private Sub moveX(ByVal kMove As Integer)
        lsv1.Items.Clear()
        Dim Ok As Boolean = False
        Dim enable_Common As Boolean = False
        Dim k_Common As Integer
        ' Target codes start as "xxx", and only the chosen kind is replaced. A device moved to a
        ' person ends with place and depot "xxx". A person or workplace move also takes firm, shop
        ' and site from the globals its dialog set, while a depot move leaves those "xxx".
        Dim StrKodPeople1, StrKodPlace1, StrKodDepot1, StrKodFirm1, StrKodShop1, StrKodSite1 As String
        StrKodPeople1 = "xxx"
        StrKodPlace1 = "xxx"
        StrKodDepot1 = "xxx"
        StrKodFirm1 = "xxx"
        StrKodShop1 = "xxx"
        StrKodSite1 = "xxx"
        Dim Pr_Liquidate As Boolean = False
        Dim Enable_Note As Boolean = False
        Dim Note As String = ""
        Dim enable_Pm As Boolean = False
        Dim K As Integer = 0
        Dim t As MDev
        For Each t In trv1.Nodes
            If t.Checked = True Then
                K += 1
                ' Outside the admin group, when PEnableMod is off, devices of other users are
                ' skipped with a message but still counted in K.
                If NameGr <> Str_Name_Adm And PEnableMod = False And t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
                    addMessage(t.Text & " - не может быть перемещено, т.к. данные принадлежат другому пользователю.")
                    Continue For
                End If
                ' Ok stays False until a target is accepted, so the dialog opens at the first
                ' device that passes the owner check and never again. Choosing the current value
                ' or cancelling ends the whole method with a message. Nothing has been written by
                ' then, because the dialog comes before any update.
                If Ok = False Then
                    Select Case kMove
                        Case 1
                            ' The global is seeded with this form's person so the dialog starts
                            ' from it. enable_SelectPeople and EnSeekPeople are reset so that a
                            ' True left by an earlier dialog is not read as a fresh choice.
                            strKodPeople = StrKodPeopleDev
                            enable_SelectPeople = False
                            EnSeekPeople = False
                            Dim osnForm As New frmShowPeople
                            osnForm.ShowDialog(Me)
                            If enable_SelectPeople = True Then
                                If strKodPeople <> StrKodPeopleDev Then
                                    Ok = True
                                    enable_Common = True
                                    StrKodPeople1 = strKodPeople
                                    StrKodFirm1 = strKodFirm
                                    StrKodShop1 = strKodShop
                                    StrKodSite1 = strKodSite
                                Else
                                    addMessage("Сотрудник не изменился, перемещение не выполнено.")
                                    Exit Sub
                                End If
                            Else
                                enable_SelectPeople = False
                                addMessage("Вы не выбрали сотрудника, перемещение не выполнено.")
                                Exit Sub
                            End If
                            ' The selection flag is reset after use, as in the other two cases, so
                            ' the next dialog of that kind starts from False.
                            enable_SelectPeople = False
                        Case 2
                            strKodPlace = StrKodPlaceDev
                            enable_SelectPlace = False
                            EnSeekPlace = False
                            Dim osnForm As New frmShowPlace
                            osnForm.ShowDialog(Me)
                            If enable_SelectPlace = True Then
                                If strKodPlace <> StrKodPlaceDev Then
                                    Ok = True
                                    enable_Common = True
                                    StrKodPlace1 = strKodPlace
                                    StrKodFirm1 = strKodFirm
                                    StrKodShop1 = strKodShop
                                    StrKodSite1 = strKodSite
                                Else
                                    addMessage("Рабочее место не изменилось, перемещение не выполнено.")
                                    Exit Sub
                                End If
                            Else
                                addMessage("Вы не выбрали рабочее место, перемещение не выполнено.")
                                enable_SelectPlace = False
                                Exit Sub
                            End If
                            enable_SelectPlace = False
                        Case 3
                            strKodDepot = StrKodDepotDev
                            enable_Depot = False
                            Dim osnForm As New frmSeleDepot
                            osnForm.ShowDialog(Me)
                            If enable_Depot = True Then
                                If strKodDepot <> StrKodDepotDev Then
                                    Ok = True
                                    enable_Common = True
                                    StrKodDepot1 = strKodDepot
                                Else
                                    addMessage("Склад не изменился, перемещение не выполнено.")
                                    Exit Sub
                                End If
                            Else
                                addMessage("Вы не выбрали склад, перемещение не выполнено.")
                                enable_Depot = False
                                Exit Sub
                            End If
                            enable_Depot = False
                    End Select
                End If
                ' enable_Common becomes True only once a target is accepted and stays True for the
                ' rest of the loop.
                If enable_Common = True Then
                    Try
                        ' The device row is re-read by code rather than taken from the node, so
                        ' the history record and the placing defaults use the database's current
                        ' values. A device deleted meanwhile goes to the Else branch, where only
                        ' its node is marked.
                        ds.Clear()
                    Catch ex As Exception
                    End Try
                    If (TypeOfVersion = "0") Then
                        da.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
                        da.Fill(ds)
                    End If

                    If (TypeOfVersion = "1") Then
                        daSQL.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
                        daSQL.Fill(ds, "tblDevice")
                    End If
                    If ds.Tables(0).Rows.Count > 0 Then
                        dr = ds.Tables(0).Rows(0)
                        ' History is written when the row's fldHistoryMove is set or
                        ' AutoHistoryForDevice is on. enable_Pm limits the question and the note
                        ' dialog to once per batch, and the answer in Enable_Note and the text in
                        ' Note are reused for every later device. With AutoHistoryForDevice the
                        ' question is skipped and the note dialog opens directly.
                        If dr("fldHistoryMove") = True Or AutoHistoryForDevice = True Then
                            If enable_Pm = False Then
                                enable_Pm = True
                                If AutoHistoryForDevice = True Then
                                    StrShowNoteHM = EmptyString
                                    Dim frmNote As New frmShowNoteHM
                                    frmNote.ShowDialog(Me)
                                    Note = StrShowNoteHM
                                    Enable_Note = True
                                Else
                                    If MsgBox("Вы хотите сохранить историю перемещения?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                                        StrShowNoteHM = EmptyString
                                        Dim frmNote As New frmShowNoteHM
                                        frmNote.ShowDialog(Me)
                                        Note = StrShowNoteHM
                                        Enable_Note = True
                                    Else
                                        Enable_Note = False
                                    End If
                                End If
                            End If
                            ' The record stores where the device was before the move. TypeMove is
                            ' set to 1 when the old depot is set and to 2 when the old place or
                            ' person is set, and the later test wins. With all three codes "xxx"
                            ' it keeps the Integer default 0. Example: depot D, place "xxx" and
                            ' person P give 1, then 2.
                            If Enable_Note = True Then
                                Dim OldKodDepot As String = dr("fldKodDepot")
                                Dim OldKodPlace As String = dr("fldKodPlace")
                                Dim OldKodPeople As String = dr("fldKodPeople")
                                Dim OldKodFirm As String = "xxx", OldKodShop As String = "xxx", OldKodSite As String = "xxx"
                                Dim StrKodDevice1 As String = t.KodDevice
                                Dim TypeMove As Integer
                                If OldKodDepot <> "xxx" Then
                                    TypeMove = 1
                                End If
                                ' The old firm, shop and site come from the workplace row, then
                                ' from the person row when both are set, so the person wins. A
                                ' lookup that finds no row leaves the codes "xxx". Parameters are
                                ' cleared first because codeParam only appends.
                                If OldKodPlace <> "xxx" Then
                                    If (TypeOfVersion = "0") Then
                                        da2.SelectCommand.Parameters.Clear()
                                        da2.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace=" & codeParam(da2.SelectCommand, "fldKodPlace", OldKodPlace) & " "
                                        da2.Fill(ds, "tblSprPlace")
                                    End If

                                    If (TypeOfVersion = "1") Then
                                        daSQL2.SelectCommand.Parameters.Clear()
                                        daSQL2.SelectCommand.CommandText = "select * from tblSprPlace where fldKodPlace=" & codeParam(daSQL2.SelectCommand, "fldKodPlace", OldKodPlace) & " "
                                        daSQL2.Fill(ds, "tblSprPlace")
                                    End If
                                    If ds.Tables("tblSprPlace").Rows.Count > 0 Then
                                        dr1 = ds.Tables("tblSprPlace").Rows(0)
                                        OldKodFirm = dr1("fldKodFirm")
                                        OldKodShop = dr1("fldKodShop")
                                        OldKodSite = dr1("fldKodSite")
                                    End If
                                    TypeMove = 2
                                End If
                                If OldKodPeople <> "xxx" Then
                                    If (TypeOfVersion = "0") Then
                                        da3.SelectCommand.Parameters.Clear()
                                        da3.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople=" & codeParam(da3.SelectCommand, "fldKodPeople", OldKodPeople) & " "
                                        da3.Fill(ds, "tblSprPeople")
                                    End If

                                    If (TypeOfVersion = "1") Then
                                        daSQL3.SelectCommand.Parameters.Clear()
                                        daSQL3.SelectCommand.CommandText = "select * from tblSprPeople where fldKodPeople=" & codeParam(daSQL3.SelectCommand, "fldKodPeople", OldKodPeople) & " "
                                        daSQL3.Fill(ds, "tblSprPeople")
                                    End If
                                    If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                                        dr2 = ds.Tables("tblSprPeople").Rows(0)
                                        OldKodFirm = dr2("fldKodFirm")
                                        OldKodShop = dr2("fldKodShop")
                                        OldKodSite = dr2("fldKodSite")
                                    End If
                                    TypeMove = 2
                                End If
                                ' dr3 is a new row of the tblHistoryMove table loaded in
                                ' init_comp. add_tmp receives the key column fldKodMove before
                                ' add_Row and update_table get the row. The OleDb call passes
                                ' True, where the updates of existing device rows pass False.
                                dr3 = ds.Tables("tblHistoryMove").NewRow()
                                add_tmp(dr3, "fldKodMove")
                                dr3("fldKodPlace") = OldKodPlace
                                dr3("fldKodDepot") = OldKodDepot
                                dr3("fldKodPeople") = OldKodPeople
                                dr3("fldKodFirm") = OldKodFirm
                                dr3("fldKodShop") = OldKodShop
                                dr3("fldKodSite") = OldKodSite
                                ' fldKodDevice1 is written as "xxx" in the history row whatever
                                ' container the device is in.
                                dr3("fldKodDevice1") = "xxx"
                                ' добавление поля
                                dr3("fldDatePlacing") = dr("fldDatePlacing")
                                dr3("fldKodState") = dr("fldKodState")
                                dr3("fldFioPlacing") = dr("fldFioPlacing")
                                dr3("fldKodPlacing") = dr("fldKodPlacing")
                                dr3("fldKodDevice") = StrKodDevice1
                                dr3("fldNote") = Note
                                dr3("fldTypeMove") = TypeMove

                                add_Row(ds, dr3, "tblHistoryMove", "fldKodMove")

                                If (TypeOfVersion = "0") Then
                                    update_table(ds, da1, "tblHistoryMove", "fldKodMove", dr3, True, 1)
                                End If

                                If (TypeOfVersion = "1") Then
                                    update_table(ds, daSQL1, "tblHistoryMove", "fldKodMove", dr3, 1)
                                End If
                            End If
                        End If
                        ' Pr_Liquidate lets frmShowPlacing open once per batch, seeded from the
                        ' first moved device's row. Whatever the dialog leaves in the global
                        ' StrShow values and EShow flags is copied into the form fields that
                        ' moveOn applies to this device and every later one. A field whose flag is
                        ' False keeps each device's own value.
                        If Pr_Liquidate = False Then
                            StrShowDatePlacing = dr("fldDatePlacing")
                            StrShowFioPlacing = dr("fldFioPlacing")
                            StrShowKodPlacing = dr("fldKodPlacing")
                            StrShowKodState = dr("fldKodState")
                            StrShowLiquidate = dr("fldLiquidate")
                            StrShowKodLiquidate = dr("fldKodLiquidate")
                            StrShowNote = dr("fldNote")
                            Pr_Liquidate = True
                            Dim frmShowHw As New frmShowPlacing
                            frmShowHw.ShowDialog(Me)
                            StrShowDatePlacingF = StrShowDatePlacing
                            StrShowFioPlacingF = StrShowFioPlacing
                            StrShowKodPlacingF = StrShowKodPlacing
                            StrShowKodStateF = StrShowKodState
                            StrShowLiquidateF = StrShowLiquidate
                            StrShowKodLiquidateF = StrShowKodLiquidate
                            StrShowNoteF = StrShowNote
                            EShowDatePlacingF = EShowDatePlacing
                            EShowFioPlacingF = EShowFioPlacing
                            EShowKodPlacingF = EShowKodPlacing
                            EShowKodStateF = EShowKodState
                            EShowLiquidateF = EShowLiquidate
                            EShowKodLiquidateF = EShowKodLiquidate
                            EShowNoteF = EShowNote
                        End If
                        ' The device and its whole subtree are saved with the new codes before the
                        ' node is marked. Nodes are not removed inside the For Each, since
                        ' changing trv1.Nodes while enumerating it throws.
                        moveOn(t, StrKodPlace1, StrKodPeople1, StrKodDepot1, StrKodFirm1, StrKodShop1, StrKodSite1)
                        t.SetDele = True
                    Else
                        t.SetDele = True
                    End If
                End If
            End If
        Next
        If K = 0 Then
            addMessage("Вы не отметили устройства для перемещения. Устройство внутри контейнера не может быть перемещено.")
        Else
            Dim ff, f1 As MDev
            ' K above zero means at least one root exists, so Nodes(0) is present. NextNode is
            ' read before Remove, because a removed node has no siblings and the walk would
            ' otherwise stop at the first removal.
            ff = trv1.Nodes(0)
            While (ff IsNot Nothing)
                f1 = ff.NextNode
                If ff.SetDele = True Then ff.Remove()
                ff = f1
            End While
        End If
        trv1.Select()
        Ok = False
    End Sub

    ''' <summary>
    ''' Writes the new location codes and the batch placing values into the device row, saves it,
    ''' then calls itself for every child node with the same codes, so components follow their
    ''' container. The row is re-read by code each time. A device missing from the database is
    ''' skipped, but its child nodes are still processed.
    ''' </summary>
    Private Sub moveOn(ByVal t As MDev, ByVal XKodPlace As String, ByVal XKodPeople As String, ByVal XKodDepot As String, ByVal XKodFirm As String, ByVal XKodShop As String, ByVal XKodSite As String)
        Try
            ds.Clear()
        Catch ex As Exception
        End Try
        If (TypeOfVersion = "0") Then
            da.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
            da.Fill(ds)
        End If

        If (TypeOfVersion = "1") Then
            daSQL.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
            daSQL.Fill(ds, "tblDevice")
        End If
        If ds.Tables(0).Rows.Count > 0 Then
            Dim drDevice As DataRow = ds.Tables(0).Rows(0)
            drDevice("fldKodPlace") = XKodPlace
            drDevice("fldKodPeople") = XKodPeople
            drDevice("fldKodDepot") = XKodDepot
            drDevice("fldKodFirm") = XKodFirm
            drDevice("fldKodShop") = XKodShop
            drDevice("fldKodSite") = XKodSite
            ' Each placing field is written only where the batch dialog left its flag True; a
            ' False flag keeps the device's own value.
            If EShowDatePlacingF = True Then drDevice("fldDatePlacing") = StrShowDatePlacingF
            If EShowFioPlacingF = True Then drDevice("fldFioPlacing") = StrShowFioPlacingF
            If EShowKodPlacingF = True Then drDevice("fldKodPlacing") = StrShowKodPlacingF
            If EShowKodStateF = True Then drDevice("fldKodState") = StrShowKodStateF
            If EShowLiquidateF = True Then drDevice("fldLiquidate") = StrShowLiquidateF
            If EShowKodLiquidateF = True Then drDevice("fldKodLiquidate") = StrShowKodLiquidateF
            If EShowNoteF = True Then drDevice("fldNote") = StrShowNoteF
            ' The OleDb overload of update_table takes an extra Boolean. It is False here for an
            ' existing row, and True where a new history or device row is saved.
            If (TypeOfVersion = "0") Then
                update_table(ds, da, "tblDevice", "fldKodDevice", drDevice, False, 1)
            End If

            If (TypeOfVersion = "1") Then
                update_table(ds, daSQL, "tblDevice", "fldKodDevice", drDevice, 1)
            End If
        End If
        Dim t1 As MDev
        For Each t1 In t.Nodes
            moveOn(t1, XKodPlace, XKodPeople, XKodDepot, XKodFirm, XKodShop, XKodSite)
        Next
    End Sub

    ''' <summary>
    ''' Adds one line to lsv1 with image 0 of iml2. Callers clear lsv1 themselves when a new batch
    ''' starts, so messages from one batch are collected together.
    ''' </summary>
    Private Sub addMessage(ByVal ss As String)
        Dim S(1) As String
        S(0) = ss
        lsv1.Items.Add(ss, 0) ' Add item to ListView
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        moveX(2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        moveX(3)
    End Sub

    ''' <summary>
    ''' Checks only the root nodes; components keep their checked state. Button6 below unchecks the
    ''' roots the same way.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim t As TreeNode
        For Each t In trv1.Nodes
            t.Checked = True
        Next
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim t As TreeNode
        For Each t In trv1.Nodes
            t.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Creates a device of the model chosen in frmSprModelNew, at this form's location, as a root
    ''' with fldKodDevice1 "xxx". It saves the device through tblDevice1, then re-reads it with the
    ''' joined query to get the type and model names and the icon for the new node.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' enable_Model and the type and model codes reset to "xxx" prepare the model dialog.
        ' enable_SelectModel turns True only when a model was chosen.
        enable_SelectModel = False
        enable_Model = True
        strKodType = "xxx"
        strKodModel = "xxx"
        Dim frmModel As New frmSprModelNew
        frmModel.ShowDialog(Me)
        If enable_SelectModel = True Then
            enable_SelectModel = False
            Try
                ds.Clear()
            Catch ex As Exception
            End Try
            ' The row is built on tblDevice1 after ds.Clear has emptied it. add_tmp receives the
            ' key column, and the key is read back from dr after saving to find the device again.
            Dim dr As DataRow = ds.Tables("tblDevice1").NewRow()
            add_tmp(dr, "fldKodDevice")
            dr("fldKodModel") = strKodModel
            dr("fldKodType") = strKodType
            dr("fldKodPlace") = StrKodPlaceDev
            dr("fldKodPeople") = StrKodPeopleDev
            dr("fldKodDepot") = StrKodDepotDev
            dr("fldKodFirm") = StrKodFirmDev
            dr("fldKodShop") = StrKodShopDev
            dr("fldKodSite") = StrKodSiteDev
            ' Default lookup codes for supplier, state, driver, liquidation, placing, payer and
            ' extra each come from setZn with a query ordered by name. Dates default to today,
            ' amounts to 0, and fldServiceLife to 5.
            dr("fldKodSupplier") = setZn("select fldKodSupplier from tblSprSupplier order by fldName")
            dr("fldSerNom") = EmptyString
            ' With P_InvNom set, the inventory number comes from getInvNomNew("1"); otherwise it
            ' is left empty.
            If P_InvNom = False Then
                dr("fldInvNom") = EmptyString
            Else
                dr("fldInvNom") = getInvNomNew("1")
            End If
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
            dr("fldDatePlacing") = Today.ToShortDateString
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
            ' fldONP, fldOA, fldONDS and fldOCountry take the defaults held in P_ONP, P_OA, P_ONDS
            ' and P_OCountry.
            dr("fldONP") = P_ONP
            dr("fldOA") = P_OA
            dr("fldONDS") = P_ONDS
            dr("fldOCountry") = P_OCountry
            dr("fldONGtd") = EmptyString
            dr("fldOBillNom") = EmptyString
            dr("fldOBillDate") = Today
            dr("fldONote") = EmptyString
            add_Row(ds, dr, "tblDevice1", "fldKodDevice")

            If (TypeOfVersion = "0") Then
                update_table(ds, da4, "tblDevice1", "fldKodDevice", dr, True, 1)
            End If

            If (TypeOfVersion = "1") Then
                update_table(ds, daSQL4, "tblDevice1", "fldKodDevice", dr, 1)
            End If

            ' The reload joins type, model and state. A device whose codes match no row in one of
            ' those tables returns nothing, and no node is added even though the device was saved.
            If (TypeOfVersion = "0") Then
                da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                  "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, dr("fldKodDevice")) & " "
                da.Fill(ds)
            End If

            If (TypeOfVersion = "1") Then
                daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                  "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, dr("fldKodDevice")) & " "
                daSQL.Fill(ds, "tblDevice")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                dr1 = ds.Tables(0).Rows(0)
                ' The node is appended as the last root rather than in sorted position, then
                ' selected and focused.
                Dim t As New MDev
                t.SetString(dr1)
                iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                t.ImageIndex = iml1.Images.Count - 1
                t.SelectedImageIndex = iml1.Images.Count - 1
                trv1.Nodes.Add(t)
                trv1.SelectedNode = t
                trv1.Select()
            End If
        Else
            MsgBox("Вы не выбрали модель устройства.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected device, at any level, into a new root device. Every column is copied
    ''' except fldKodDevice1, which becomes "xxx", and fldKodDeviceOld, which takes the source code.
    ''' Components are not copied. The new row is re-read with the joined query and appended as a
    ''' root node.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            Try
                ds.Clear()
            Catch ex As Exception
            End Try
            If (TypeOfVersion = "0") Then
                da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState " & _
                                "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
                da.Fill(ds)
            End If

            If (TypeOfVersion = "1") Then
                daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState " & _
                                "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
                daSQL.Fill(ds, "tblDevice")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                dr1 = ds.Tables(0).Rows(0)
                dr = ds.Tables("tblDevice1").NewRow()
                add_tmp(dr, "fldKodDevice")

                ' The joined query returns columns such as fldKodModel, fldKodType, fldKompl and
                ' fldNote from more than one table. The OleDb branch reads the table-qualified
                ' name. The SqlClient adapter gives the plain name to the first occurrence and
                ' suffixes later ones, and tblDevice.* precedes the type and model tables, so the
                ' plain name holds the device's value.
                If (TypeOfVersion = "0") Then
                    dr("fldKodModel") = dr1("tblDevice.fldKodModel")
                    dr("fldKodType") = dr1("tblDevice.fldKodType")
                End If

                If (TypeOfVersion = "1") Then
                    dr("fldKodModel") = dr1("fldKodModel")
                    dr("fldKodType") = dr1("fldKodType")
                End If

                dr("fldKodPlace") = dr1("fldKodPlace")
                dr("fldKodPeople") = dr1("fldKodPeople")
                dr("fldKodDepot") = dr1("fldKodDepot")
                dr("fldKodFirm") = dr1("fldKodFirm")
                dr("fldKodShop") = dr1("fldKodShop")
                dr("fldKodSite") = dr1("fldKodSite")
                dr("fldKodSupplier") = dr1("fldKodSupplier")
                dr("fldSerNom") = dr1("fldSerNom")

                ' With P_InvNom set, the copy gets a fresh inventory number instead of the
                ' source's.
                If P_InvNom = False Then
                    dr("fldInvNom") = dr1("fldInvNom")
                Else
                    dr("fldInvNom") = getInvNomNew("1")
                End If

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

                If (TypeOfVersion = "0") Then
                    dr("fldKompl") = dr1("tblDevice.fldKompl")
                End If

                If (TypeOfVersion = "1") Then
                    dr("fldKompl") = dr1("fldKompl")
                End If

                dr("fldDatePlacing") = dr1("fldDatePlacing")
                dr("fldFioPlacing") = dr1("fldFioPlacing")
                dr("fldKodPlacing") = dr1("fldKodPlacing")
                dr("fldProf") = dr1("fldProf")
                dr("fldHistoryProf") = dr1("fldHistoryProf")
                dr("fldHistoryMove") = dr1("fldHistoryMove")
                dr("fldKodDevice1") = "xxx"

                If (TypeOfVersion = "0") Then
                    dr("fldNote") = dr1("tblDevice.fldNote")
                End If

                If (TypeOfVersion = "1") Then
                    dr("fldNote") = dr1("fldNote")
                End If

                dr("fldRas") = dr1("fldRas")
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
                add_Row(ds, dr, "tblDevice1", "fldKodDevice")

                If (TypeOfVersion = "0") Then
                    update_table(ds, da4, "tblDevice1", "fldKodDevice", dr, True, 1)
                End If

                If (TypeOfVersion = "1") Then
                    update_table(ds, daSQL4, "tblDevice1", "fldKodDevice", dr, 1)
                End If
                ' The key is read from the saved row before ds.Clear empties the table.
                Dim KodDev As String = dr("fldKodDevice")
                Try
                    ds.Clear()
                Catch ex As Exception
                End Try

                If (TypeOfVersion = "0") Then
                    da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                      "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, KodDev) & " "
                    da.Fill(ds)
                End If

                If (TypeOfVersion = "1") Then
                    daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                                      "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                                     "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, KodDev) & " "
                    daSQL.Fill(ds, "tblDevice")
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    dr1 = ds.Tables(0).Rows(0)
                    Dim t2 As New MDev
                    t2.SetString(dr1)
                    iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr1("fldIcoModel"), Byte()))))
                    t2.ImageIndex = iml1.Images.Count - 1
                    t2.SelectedImageIndex = iml1.Images.Count - 1
                    trv1.Nodes.Add(t2)
                    trv1.SelectedNode = t2
                    trv1.Select()
                End If
            End If
        Else
            lsv1.Items.Clear()
            addMessage("Вы не выбрали устройство.")
        End If
    End Sub

    ''' <summary>
    ''' Sets the context menu items from the access flags and from whether a node is selected. The
    ''' last assignment copies Button1's state to item_move, replacing the earlier settings, so the
    ''' move item follows the per-node rules of trv1_AfterSelect. MenuItem10 is shown only when the
    ''' form is bound to neither a place nor a person.
    ''' </summary>
    Private Sub ContextMenu1_Popup(sender As Object, e As System.EventArgs) Handles ContextMenu1.Popup
        If ArrGlF1(2) = False Then
            MenuItem1.Enabled = False
            MenuItem8.Enabled = False
        Else
            MenuItem1.Enabled = True
            MenuItem8.Enabled = True
        End If
        If ArrGlF1(3) = False Then
            item_move.Enabled = False
        Else
            item_move.Enabled = True
        End If
        If ArrGlF1(0) = False Then
            item_Details.Enabled = False
        Else
            item_Details.Enabled = True
        End If
        If trv1.SelectedNode Is Nothing Then
            item_move.Enabled = False
            item_Details.Enabled = False
            MenuItem8.Enabled = False
            MenuItem6.Enabled = False
            item_history.Enabled = False
            itemHistoryMove.Enabled = False
            Item_showOutlay.Enabled = False
            MenuItem3.Enabled = False
            MenuItem2.Enabled = False
        Else
            item_move.Enabled = True
            item_Details.Enabled = ArrGlF1(0)
            MenuItem8.Enabled = ArrGlF1(2)
            MenuItem6.Enabled = True
            item_history.Enabled = True
            itemHistoryMove.Enabled = True
            Item_showOutlay.Enabled = True
            MenuItem3.Enabled = True
            MenuItem2.Enabled = True
        End If
        item_move.Enabled = Button1.Enabled
        If StrKodPlaceDev <> "xxx" Or StrKodPeopleDev <> "xxx" Then
            MenuItem10.Visible = False
        Else
            MenuItem10.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes every checked device at any depth through one command object. The command is typed
    ''' Object, so the same late-bound code drives an OleDbCommand or a SqlCommand. Finally closes
    ''' the connection and disposes the command even when a statement throws. The tree is then
    ''' pruned of the nodes marked SetDele.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim del, otm As Boolean
        otm = False
        del = False
        Dim k As Integer = 0
        lsv1.Items.Clear()
        Dim enable_update As Object = Nothing
        ' The initial text is replaced before every execution; only the connection chosen here
        ' matters.
        If (TypeOfVersion = "0") Then
            enable_update = New OleDbCommand("select * from tblSprFirm where fldKodFirm='xxx' ", c)
        End If

        If (TypeOfVersion = "1") Then
            enable_update = New SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL)
        End If
        Dim t, tt As MDev
        Try
            For Each t In trv1.Nodes
                deleMDev(enable_update, t, k, otm, del)
            Next
        Finally
            If enable_update IsNot Nothing Then
                enable_update.Connection.Close()
                enable_update.Dispose()
            End If
        End Try
        ' k counts checked nodes whether or not the user confirmed. After a cancelled prompt this
        ' message is skipped, and the pruning below finds nothing marked.
        If k = 0 Then
            lsv1.Items.Clear()
            addMessage("Нет устройств, помеченных на удаление.")
            Exit Sub
        End If
        ' A marked root is removed; otherwise removeNode searches inside it. A checked root with
        ' children is not marked, because deleMDev refuses devices that still have components.
        Dim ff As MDev
        ff = trv1.Nodes(0)
        While (ff IsNot Nothing)
            tt = ff.NextNode
            If ff.SetDele = True Then
                ff.Remove()
            Else
                removeNode(ff)
            End If
            ff = tt
        End While
    End Sub

    ''' <summary>
    ''' Depth-first removal of marked descendants. NextNode is read before Remove. An unmarked node
    ''' is searched further, and a marked one is dropped with its subtree.
    ''' </summary>
    Private Sub removeNode(ByRef tt As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim f, f1 As MDev
            f = tt.Nodes(0)
            While (f IsNot Nothing)
                f1 = f.NextNode
                If f.SetDele = True Then
                    f.Remove()
                Else
                    removeNode(f)
                End If
                f = f1
            End While
        End If
    End Sub

    Private Function kodDeviceParam(ByVal sc As Object, ByVal kod As String) As String
        sc.Parameters.Clear()
        If TypeOf sc Is SqlCommand Then
            sc.Parameters.AddWithValue("@KodDevice", kod)
            Return "@KodDevice"
        End If
        sc.Parameters.AddWithValue("KodDevice", kod)
        Return "?"
    End Function

    ''' <summary>
    ''' Appends a parameter without clearing, so several calls can bind several placeholders in one
    ''' statement. Under OleDb "?" is positional, so the calls must follow the order of the
    ''' placeholders in the text. Callers that reuse a command clear it themselves first.
    ''' </summary>
    Private Function codeParam(ByVal sc As Object, ByVal name As String, ByVal kod As String) As String
        If TypeOf sc Is SqlCommand Then
            sc.Parameters.AddWithValue("@" & name, kod)
            Return "@" & name
        End If
        sc.Parameters.AddWithValue(name, kod)
        Return "?"
    End Function

    ''' <summary>
    ''' Recursive delete for one node and its subtree. anf records that the confirmation has been
    ''' asked and del holds the answer. Both are ByRef, so the whole walk shares a single prompt,
    ''' and k counts the checked nodes.
    ''' </summary>
    Private Sub deleMDev(ByRef sc As Object, ByRef t As MDev, ByRef k As Integer, ByRef anf As Boolean, ByRef del As Boolean)
        If t.Checked = True Then
            k += 1
            If anf = False Then
                anf = True
                If MsgBox("Вы действительно хотите удалить помеченные устройства?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    del = True
                End If
            End If
            If del = True Then
                ' The owner check applies whenever PEnableDele is off, including for the admin
                ' group, unlike moveX, which exempts that group.
                If PEnableDele = False And t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
                    addMessage(t.Text & " - нельзя удалить, т.к. данные принадлежат другому пользователю.")
                    GoTo lab1
                End If
                ' Parents are visited before their children. A checked container with checked
                ' components is therefore refused in this pass, although its components are
                ' deleted below it; a second delete then removes the container.
                If t.GetNodeCount(False) > 0 Then
                    addMessage(t.Text & " - нельзя удалить, т.к. есть комплектующие, удалите сначала их.")
                    GoTo lab1
                End If
                sc.CommandText = "select * from tblMotionOutlay where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                ' The connection is opened on first use and stays open for the rest of the batch,
                ' until Button5's Finally closes it.
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                ' ExecuteScalar returns Nothing when no goods row exists, and in a late-bound
                ' comparison Nothing equals "". Only a row with a non-empty first column blocks
                ' the delete.
                If sc.ExecuteScalar <> "" Then
                    addMessage(t.Text & " - нельзя удалить, т.к. у устройства есть товары, удалите сначала их.")
                    GoTo lab1
                End If
                ' Save_RecycleDevice and setMagazineDele run before any row is removed, while the
                ' device row still exists.
                Save_RecycleDevice(t.KodDevice)
                setMagazineDele("tblDevice", Nothing, t.KodDevice)
                ' The device row goes first, then the rows keyed by the same code in
                ' tblMotionOutlay, tblHistoryMove, tblDeviceMolPeople and tblDeviceServicePeople.
                sc.CommandText = "delete from tblDevice where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()
                sc.CommandText = "delete from tblMotionOutlay where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                sc.CommandText = "delete from tblHistoryMove where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                sc.CommandText = "delete from tblDeviceMolPeople where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                sc.CommandText = "delete from tblDeviceServicePeople where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                ' tblPlanServicePeople rows are found through tblPlanService, so they must be
                ' deleted before the plan rows; in the reverse order the EXISTS would match
                ' nothing. The OleDb text uses the DELETE table.* FROM form, and the SqlClient
                ' text uses plain DELETE FROM.
                If (TypeOfVersion = "0") Then
                    sc.CommandText = "DELETE  tblPlanServicePeople.*  FROM  tblPlanServicePeople WHERE exists (" & _
                                                "select * from  tblPlanService " & _
                                                "where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " )"
                End If

                If (TypeOfVersion = "1") Then
                    sc.CommandText = "DELETE  FROM  tblPlanServicePeople WHERE exists (" & _
                                                "select * from  tblPlanService " & _
                                                "where  tblPlanService.fldKodPlan=tblPlanServicePeople.fldKodPlan and tblPlanService.fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " )"
                End If

                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                sc.CommandText = "delete from tblPlanService where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                ' Same ordering rule: the service-history people rows go first, while
                ' tblHistoryService can still link them to the device.
                If (TypeOfVersion = "0") Then
                    sc.CommandText = "delete tblHistoryServicePeople.* from tblHistoryServicePeople where exists (" & _
                                          "select * from tblHistoryService " & _
                                          "where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " ) "
                End If

                If (TypeOfVersion = "1") Then
                    sc.CommandText = "delete from tblHistoryServicePeople where exists (" & _
                                          "select * from tblHistoryService " & _
                                          "where tblHistoryService.fldKodHistory=tblHistoryServicePeople.fldKodHistory and tblHistoryService.fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " ) "
                End If

                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                sc.CommandText = "delete from tblHistoryService where fldKodDevice=" & kodDeviceParam(sc, t.KodDevice) & " "
                If sc.Connection.State = ConnectionState.Closed Then
                    sc.Connection.Open()
                End If
                sc.ExecuteNonQuery()

                ' The node is marked only after every statement has run. A statement that throws
                ' leaves it unmarked and ends the whole batch through Button5's Finally.
                t.SetDele = True
            End If
' Skipped nodes jump here, so their children are still visited.
lab1:
        End If
        Dim t1 As MDev
        For Each t1 In t.Nodes
            deleMDev(sc, t1, k, anf, del)
        Next

    End Sub

    ''' <summary>
    ''' Opens the service plan form for the selected device. For restricted users the existence
    ''' check counts only their own plans. When none is found, the user is offered to create one. A
    ''' device missing from tblDevice is removed from the tree.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim usName1 As String = ""
        If NameGr <> Str_Name_Adm And PEnableShow = False Then
            usName1 = " and fldUser='" & UsName & "' "
        End If
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            If tblCommand1("select * from tblDevice where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                strKodDevice = t.KodDevice
                If tblCommand1("select * from tblPlanService where fldKodDevice='" & strKodDevice & "' " & usName1) = "" Then
                    If MsgBox("Планового обслуживания нет." & vbCr & "Будете заводить новое?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        Dim frmPlan As New frmSprPlan
                        frmPlan.ShowDialog(Me)
                    End If
                Else
                    Dim frmPlan As New frmSprPlan
                    frmPlan.ShowDialog(Me)
                End If
            Else
                lsv1.Items.Clear()
                addMessage(t.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                t.Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the service history for the selected device with StrKodPlan "xxx" and ShowServiceAll
    ''' set. Without any history the user is offered to start one. Unlike the plan check, this check
    ''' does not filter by user.
    ''' </summary>
    Private Sub item_history_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_history.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            If tblCommand1("select * from tblDevice where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                strKodDevice = t.KodDevice
                StrKodPlan = "xxx"
                ShowServiceAll = True
                If tblCommand1("select * FROM tblHistoryService WHERE fldKodDevice='" & strKodDevice & "' ") = "" Then
                    If MsgBox("История сервисного обслуживания не заведена." & vbCr & "Будете заводить новую?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                        Dim frmHist As New frmSprHistory
                        frmHist.ShowDialog(Me)
                    End If
                Else
                    Dim frmHist As New frmSprHistory
                    frmHist.ShowDialog(Me)
                End If
            Else
                lsv1.Items.Clear()
                addMessage(t.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                t.Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the move history only when at least one record exists, counting only the user's own
    ''' records for restricted users.
    ''' </summary>
    Private Sub itemHistoryMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click
        Dim usname1 As String = ""
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            If tblCommand1("select * from tblDevice where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                ' strKodDevice is set before the check because frmShowHistoryMove reads the device
                ' from it.
                strKodDevice = t.KodDevice
                If NameGr <> Str_Name_Adm And PEnableShow = False Then
                    usname1 = " and fldUser='" & UsName & "' "
                End If
                If tblCommand1("select * FROM tblHistoryMove WHERE fldKodDevice='" & strKodDevice & "' " & usname1) <> "" Then
                    Dim frmHist As New frmShowHistoryMove
                    frmHist.ShowDialog(Me)
                Else
                    MsgBox("История перемещений не заведена.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                lsv1.Items.Clear()
                addMessage(t.Text & " - нет в картотеке, возможно, устройство было удалено другим сотрудником по сети.")
                t.Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes checked components out of their containers and makes them roots again. removeMDev
    ''' writes the database and flags the nodes. This loop then detaches the flagged nodes and
    ''' re-adds them at the end of the root list, except those marked SetDele, whose device no
    ''' longer exists.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim k As Integer = 0
        Dim startP As Boolean = False
        lsv1.Items.Clear()
        Dim t, tt As MDev
        For Each t In trv1.Nodes
            removeMDev(t, k, startP)
        Next
        If k = 0 Then
            lsv1.Items.Clear()
            addMessage("Нет устройств, помеченных на вывод из контейнера.")
            Exit Sub
        End If
        Dim ff As MDev
        ff = trv1.Nodes(0)
        While (ff IsNot Nothing)
            tt = ff.NextNode
            ' Flags are reset before re-adding because the walk reaches the appended node again at
            ' the end of the root list; it must then be treated as an ordinary root.
            If ff.SetRemove = True Then
                ff.Remove()
                If ff.SetDele = False Then
                    ff.SetDele = False
                    ff.SetRemove = False
                    trv1.Nodes.Add(ff)
                End If
            End If
            ' removeNode1 runs on every root, including one just re-added, so checked nodes deeper
            ' inside are extracted as well.
            removeNode1(ff)
            ff = tt
        End While
    End Sub

    ''' <summary>
    ''' Same extraction one level down. Flagged children move to the end of the root list, and every
    ''' child is searched in turn.
    ''' </summary>
    Private Sub removeNode1(ByRef tt As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim f, f1 As MDev
            f = tt.Nodes(0)
            While (f IsNot Nothing)
                f1 = f.NextNode
                If f.SetRemove = True Then
                    f.Remove()
                    If f.SetDele = False Then
                        f.SetDele = False
                        f.SetRemove = False
                        trv1.Nodes.Add(f)
                    End If
                End If
                removeNode1(f)
                f = f1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Clears fldKodDevice1 for a checked node that sits in a container and applies the batch
    ''' placing values. The placing dialog opens once, at the first such device, seeded from its
    ''' row. A checked node already at the top, with SKodDevice1 "xxx", is counted but left alone.
    ''' </summary>
    Private Sub removeMDev(ByRef t As MDev, ByRef k As Integer, ByRef startP As Boolean)
        If t.Checked = True Then
            k += 1
            If NameGr <> Str_Name_Adm And PEnableMod = False And t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
                addMessage(t.Text & " - не может быть обработано, т.к. данные принадлежат другому пользователю.")
                GoTo lab1
            End If
            If t.SKodDevice1 = "xxx" Then
                GoTo lab1
            End If
            Try
                ds.Clear()
            Catch ex As Exception
            End Try

            If (TypeOfVersion = "0") Then
                da.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
                da.Fill(ds)
            End If

            If (TypeOfVersion = "1") Then
                daSQL.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
                daSQL.Fill(ds, "tblDevice")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                If startP = False Then
                    StrShowDatePlacing = dr("fldDatePlacing")
                    StrShowFioPlacing = dr("fldFioPlacing")
                    StrShowKodPlacing = dr("fldKodPlacing")
                    StrShowKodState = dr("fldKodState")
                    StrShowLiquidate = dr("fldLiquidate")
                    StrShowKodLiquidate = dr("fldKodLiquidate")
                    StrShowNote = dr("fldNote")
                    startP = True
                    Dim frmShowHw As New frmShowPlacing
                    frmShowHw.ShowDialog(Me)
                    StrShowDatePlacingF = StrShowDatePlacing
                    StrShowFioPlacingF = StrShowFioPlacing
                    StrShowKodPlacingF = StrShowKodPlacing
                    StrShowKodStateF = StrShowKodState
                    StrShowLiquidateF = StrShowLiquidate
                    StrShowKodLiquidateF = StrShowKodLiquidate
                    StrShowNoteF = StrShowNote
                    EShowDatePlacingF = EShowDatePlacing
                    EShowFioPlacingF = EShowFioPlacing
                    EShowKodPlacingF = EShowKodPlacing
                    EShowKodStateF = EShowKodState
                    EShowLiquidateF = EShowLiquidate
                    EShowKodLiquidateF = EShowKodLiquidate
                    EShowNoteF = EShowNote
                End If
                ' After saving, the node's cached fields are refreshed from the row and SetTxt is
                ' called so the displayed text matches. SetDele False keeps the node when Button4
                ' re-attaches it. A missing row flags the node for removal instead.
                dr("fldKodDevice1") = "xxx"
                If EShowDatePlacingF = True Then dr("fldDatePlacing") = StrShowDatePlacingF
                If EShowFioPlacingF = True Then dr("fldFioPlacing") = StrShowFioPlacingF
                If EShowKodPlacingF = True Then dr("fldKodPlacing") = StrShowKodPlacingF
                If EShowKodStateF = True Then dr("fldKodState") = StrShowKodStateF
                If EShowLiquidateF = True Then dr("fldLiquidate") = StrShowLiquidateF
                If EShowKodLiquidateF = True Then dr("fldKodLiquidate") = StrShowKodLiquidateF
                If EShowNoteF = True Then dr("fldNote") = StrShowNoteF
                If (TypeOfVersion = "0") Then
                    update_table(ds, da, "tblDevice", "fldKodDevice", dr, False, 1)
                End If

                If (TypeOfVersion = "1") Then
                    update_table(ds, daSQL, "tblDevice", "fldKodDevice", dr, 1)
                End If

                t.SKodDevice1 = "xxx"
                t.SDatePlacing = dr("fldDatePlacing")
                t.SFioPlacing = dr("fldFioPlacing")
                t.SKodPlacing = dr("fldKodPlacing")
                t.SKodState = dr("fldKodState")
                t.SLiquiDate = dr("fldLiquidate")
                t.SKodLiquidate = dr("fldKodLiquidate")
                t.SNote = dr("fldNote")
                t.SetTxt()
                t.SetRemove = True
                t.SetDele = False
            Else
                t.SetDele = True
                t.SetRemove = True
            End If
        End If
lab1:
        Dim t1 As MDev
        For Each t1 In t.Nodes
            removeMDev(t1, k, startP)
        Next
    End Sub

    ''' <summary>
    ''' Puts the checked devices into the selected device f. The container must allow components
    ''' (SKompl) and must not be checked itself. No ancestor of it may be checked either, because
    ''' moving that ancestor under f would make a node its own descendant. inmoveMDev stores f's
    ''' code as fldKodDevice1, and the walk then reattaches the flagged nodes under f.
    ''' </summary>
    Private Sub item_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click
        Dim k As Integer = 0
        Dim startP As Boolean = False
        lsv1.Items.Clear()
        Dim f As MDev
        If trv1.SelectedNode IsNot Nothing Then
            f = trv1.SelectedNode
            If f.SKompl = False Then
                addMessage(f.Text & " - Устройство не может содержать коплектующие.")
                Exit Sub
            End If
            If hasCheckedParent(f) Then
                lsv1.Items.Clear()
                addMessage(f.Text & " - Не может быть контейнером, т.к. входит в помеченное устройство.")
                Exit Sub
            End If
            If f.Checked = False Then
                Dim t, tt As MDev
                For Each t In trv1.Nodes
                    inmoveMDev(t, k, startP, f.KodDevice)
                Next
                If k = 0 Then
                    lsv1.Items.Clear()
                    addMessage("Нет устройств, помеченных на добавление в контейнер.")
                    Exit Sub
                End If
                Dim ff As MDev
                ff = trv1.Nodes(0)
                While (ff IsNot Nothing)
                    tt = ff.NextNode
                    ' Reattached nodes go to the end of f's children with their flags reset. When
                    ' the walk later reaches f's subtree, it leaves them in place.
                    If ff.SetRemove = True Then
                        ff.Remove()
                        If ff.SetDele = False Then
                            ff.SetDele = False
                            ff.SetRemove = False
                            f.Nodes.Add(ff)
                        End If
                    End If
                    removeNode2(ff, f)
                    ff = tt
                End While
            Else
                lsv1.Items.Clear()
                addMessage(f.Text & " - Не может быть контейнером, т.к. оно помечено для включения в контейнер.")
            End If
        Else
            lsv1.Items.Clear()
            addMessage("Не выбрано устройство, которое будет контейнером.")
        End If
    End Sub
    ''' <summary>
    ''' Walks up the Parent chain and returns True at the first checked ancestor, or False at the
    ''' root.
    ''' </summary>
    Private Function hasCheckedParent(ByVal t As TreeNode) As Boolean
        Dim p As TreeNode = t.Parent
        While p IsNot Nothing
            If p.Checked = True Then Return True
            p = p.Parent
        End While
        Return False
    End Function

    ''' <summary>
    ''' Like removeNode1, but attaches flagged descendants to selT. A checked child of f is detached
    ''' and appended to f again, ending up last among f's children.
    ''' </summary>
    Private Sub removeNode2(ByRef tt As MDev, ByRef selT As MDev)
        If tt.GetNodeCount(False) > 0 Then
            Dim f, f1 As MDev
            f = tt.Nodes(0)
            While (f IsNot Nothing)
                f1 = f.NextNode
                If f.SetRemove = True Then
                    f.Remove()
                    If f.SetDele = False Then
                        f.SetDele = False
                        f.SetRemove = False
                        selT.Nodes.Add(f)
                    End If
                End If
                removeNode2(f, selT)
                f = f1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Writes Kod as the container code of each checked device, with the same owner check, one-time
    ''' placing dialog and node refresh as removeMDev. Unlike removeMDev it also handles checked
    ''' roots, so a top-level device can be put into a container.
    ''' </summary>
    Private Sub inmoveMDev(ByRef t As MDev, ByRef k As Integer, ByRef startP As Boolean, ByRef Kod As String)
        If t.Checked = True Then
            k += 1
            If NameGr <> Str_Name_Adm And PEnableMod = False And t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
                addMessage(t.Text & " - не может быть обработано, т.к. данные принадлежат другому пользователю.")
                GoTo lab1
            End If
            Try
                ds.Clear()
            Catch ex As Exception
            End Try
            If (TypeOfVersion = "0") Then
                da.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.KodDevice) & " "
                da.Fill(ds)
            End If

            If (TypeOfVersion = "1") Then
                daSQL.SelectCommand.CommandText = "select * from tblDevice where fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.KodDevice) & " "
                daSQL.Fill(ds, "tblDevice")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                If startP = False Then
                    StrShowDatePlacing = dr("fldDatePlacing")
                    StrShowFioPlacing = dr("fldFioPlacing")
                    StrShowKodPlacing = dr("fldKodPlacing")
                    StrShowKodState = dr("fldKodState")
                    StrShowLiquidate = dr("fldLiquidate")
                    StrShowKodLiquidate = dr("fldKodLiquidate")
                    StrShowNote = dr("fldNote")
                    startP = True
                    Dim frmShowHw As New frmShowPlacing
                    frmShowHw.ShowDialog(Me)
                    StrShowDatePlacingF = StrShowDatePlacing
                    StrShowFioPlacingF = StrShowFioPlacing
                    StrShowKodPlacingF = StrShowKodPlacing
                    StrShowKodStateF = StrShowKodState
                    StrShowLiquidateF = StrShowLiquidate
                    StrShowKodLiquidateF = StrShowKodLiquidate
                    StrShowNoteF = StrShowNote
                    EShowDatePlacingF = EShowDatePlacing
                    EShowFioPlacingF = EShowFioPlacing
                    EShowKodPlacingF = EShowKodPlacing
                    EShowKodStateF = EShowKodState
                    EShowLiquidateF = EShowLiquidate
                    EShowKodLiquidateF = EShowKodLiquidate
                    EShowNoteF = EShowNote
                End If
                dr("fldKodDevice1") = Kod
                If EShowDatePlacingF = True Then dr("fldDatePlacing") = StrShowDatePlacingF
                If EShowFioPlacingF = True Then dr("fldFioPlacing") = StrShowFioPlacingF
                If EShowKodPlacingF = True Then dr("fldKodPlacing") = StrShowKodPlacingF
                If EShowKodStateF = True Then dr("fldKodState") = StrShowKodStateF
                If EShowLiquidateF = True Then dr("fldLiquidate") = StrShowLiquidateF
                If EShowKodLiquidateF = True Then dr("fldKodLiquidate") = StrShowKodLiquidateF
                If EShowNoteF = True Then dr("fldNote") = StrShowNoteF
                If (TypeOfVersion = "0") Then
                    update_table(ds, da, "tblDevice", "fldKodDevice", dr, False, 1)
                End If

                If (TypeOfVersion = "1") Then
                    update_table(ds, daSQL, "tblDevice", "fldKodDevice", dr, 1)
                End If

                t.SKodDevice1 = Kod
                t.SDatePlacing = dr("fldDatePlacing")
                t.SFioPlacing = dr("fldFioPlacing")
                t.SKodPlacing = dr("fldKodPlacing")
                t.SKodState = dr("fldKodState")
                t.SLiquiDate = dr("fldLiquidate")
                t.SKodLiquidate = dr("fldKodLiquidate")
                t.SNote = dr("fldNote")
                t.SetTxt()
                t.SetRemove = True
                t.SetDele = False
            Else
                t.SetDele = True
                t.SetRemove = True
            End If
        End If
lab1:
        Dim t1 As MDev
        For Each t1 In t.Nodes
            inmoveMDev(t1, k, startP, Kod)
        Next

    End Sub

    ''' <summary>
    ''' Opens the report for the selected device if it still exists; otherwise it only drops the
    ''' node, without a message.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            strKodDevice = t.KodDevice
            If tblCommand1("select * from tblDevice where fldKodDevice='" & strKodDevice & "' ") <> "" Then
                Dim frmDevice As New repo_SeleDevice
                frmDevice.ShowDialog(Me)
            Else
                t.Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the goods linked to the device in tblMotionOutlay. The location globals are set to
    ''' "xxx" and kod_show and type_Move are set before frmShow opens. kod_show goes back to 0 only
    ''' after the dialog closes.
    ''' </summary>
    Private Sub Item_showOutlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_showOutlay.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            kod_show = 3
            type_Move = 5
            strKodDevice = t.KodDevice
            strKodPeople = "xxx"
            strKodPlace = "xxx"
            strKodDepot = "xxx"
            If tblCommand1("select * from tblMotionOutlay where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                Dim frmOut As New frmShow
                frmOut.ShowDialog(Me)
                kod_show = 0
            Else
                MsgBox("Товары не найдены.", MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clones a root device together with its whole component tree n_Copy times. The count must be
    ''' between 1 and 10, as frmCopysOfClone sets it. A component cannot be cloned on its own.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim caption As String = "Внимание ..."
        Dim mess As String = "Допустимое число копий от 1 до 10."
        Dim mess1 As String = "Допускается копировать устройство с комплектующими," & vbCr & "а не комплектующие без устройства."
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            Dim n_c As Integer
            If trv1.SelectedNode.Parent Is Nothing Then
                ' Only a root passes the Parent check. Its existence is confirmed first, and a
                ' missing device just has its node removed.
                If tblCommand1("select * from tblDevice where fldKodDevice='" & t.KodDevice & "' ") <> "" Then
                    enable_Clone = False
                    Dim frmSele As New frmCopysOfClone
                    frmSele.ShowDialog(Me)
                    If enable_Clone = True Then
                        If n_Copy > 0 And n_Copy <= 10 Then
                            For n_c = 1 To n_Copy
                                Dim t_C As MDev
                                ' t.Clone copies the node and its subtree, then clone_Device turns
                                ' each cloned node into a new database record. Copies go in at
                                ' t.Index. With t at 3 and two copies, the first lands at 3 and
                                ' pushes t to 4, and the second lands at 4. That leaves the copies
                                ' at 3 and 4, t at 5, and the last copy selected.
                                t_C = t.Clone()
                                clone_Device(t_C, "xxx")
                                Dim ind As Integer = t.Index
                                trv1.Nodes.Insert(ind, t_C)
                                trv1.SelectedNode = trv1.Nodes(ind)
                            Next
                        Else
                            MsgBox(mess, MsgBoxStyle.Exclamation, caption)
                        End If

                        ' Both globals are reset so the next clone starts clean. An out-of-range
                        ' count only shows the message and copies nothing.
                        enable_Clone = False
                        n_Copy = 0
                    End If
                Else
                    t.Remove()
                End If
            Else
                MsgBox(mess1, MsgBoxStyle.Exclamation, caption)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the record for t_clone under container kod1, then calls itself for the children with
    ''' the new code, so the copied components point at the copy.
    ''' </summary>
    Private Sub clone_Device(ByRef t_clone As MDev, ByVal kod1 As String)
        ' добавление устройства
        Dim fKod As String = add_rec(t_clone, kod1)
        Dim tt As MDev
        ' add_rec returns "xxx" when the copy could not be read, and the subtree below is then not
        ' copied.
        If fKod <> "xxx" Then
            For Each tt In t_clone.Nodes
                clone_Device(tt, fKod)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the source device by the code held in t.Tag, using the joined query, and inserts a
    ''' copy under kod1 through tblDevice1. It then re-reads the new row and loads it into t with
    ''' SetString, so the cloned node now refers to the copy. Returns the new code, or "xxx" when
    ''' either read finds no row.
    ''' </summary>
    Private Function add_rec(ByRef t As MDev, ByVal kod1 As String) As String
        Try
            ds.Clear()
        Catch ex As Exception
        End Try

        If (TypeOfVersion = "0") Then
            da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState " & _
                          "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, t.Tag) & " "
            da.Fill(ds)
        End If

        If (TypeOfVersion = "1") Then
            daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState " & _
                          "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, t.Tag) & " "
            daSQL.Fill(ds, "tblDevice")
        End If
        If ds.Tables(0).Rows.Count > 0 Then
            dr1 = ds.Tables(0).Rows(0)
            dr = ds.Tables("tblDevice1").NewRow()
            add_tmp(dr, "fldKodDevice")

            If (TypeOfVersion = "0") Then
                dr("fldKodModel") = dr1("tblDevice.fldKodModel")
                dr("fldKodType") = dr1("tblDevice.fldKodType")
            End If

            If (TypeOfVersion = "1") Then
                dr("fldKodModel") = dr1("fldKodModel")
                dr("fldKodType") = dr1("fldKodType")
            End If

            dr("fldKodPlace") = dr1("fldKodPlace")
            dr("fldKodPeople") = dr1("fldKodPeople")
            dr("fldKodDepot") = dr1("fldKodDepot")
            dr("fldKodSupplier") = dr1("fldKodSupplier")
            dr("fldSerNom") = dr1("fldSerNom")

            If P_InvNom = False Then
                dr("fldInvNom") = dr1("fldInvNom")
            Else
                dr("fldInvNom") = getInvNomNew("1")
            End If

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

            If (TypeOfVersion = "0") Then
                dr("fldKompl") = dr1("tblDevice.fldKompl")
            End If

            If (TypeOfVersion = "1") Then
                dr("fldKompl") = dr1("fldKompl")
            End If

            dr("fldDatePlacing") = dr1("fldDatePlacing")
            dr("fldFioPlacing") = dr1("fldFioPlacing")
            dr("fldKodPlacing") = dr1("fldKodPlacing")
            dr("fldProf") = dr1("fldProf")
            dr("fldHistoryProf") = dr1("fldHistoryProf")
            dr("fldHistoryMove") = dr1("fldHistoryMove")
            dr("fldKodDevice1") = kod1

            If (TypeOfVersion = "0") Then
                dr("fldNote") = dr1("tblDevice.fldNote")
            End If

            If (TypeOfVersion = "1") Then
                dr("fldNote") = dr1("fldNote")
            End If

            dr("fldRas") = dr1("fldRas")
            ' fldKodDeviceOld keeps the source device's code, as in Button8.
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
            ' Unlike Button8, which copies firm, shop and site next to the other location codes,
            ' this copy sets them here, after the cost fields.
            dr("fldKodFirm") = dr1("fldKodFirm")
            dr("fldKodShop") = dr1("fldKodShop")
            dr("fldKodSite") = dr1("fldKodSite")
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
            add_Row(ds, dr, "tblDevice1", "fldKodDevice")

            If (TypeOfVersion = "0") Then
                update_table(ds, da4, "tblDevice1", "fldKodDevice", dr, True, 1)
            End If

            If (TypeOfVersion = "1") Then
                update_table(ds, daSQL4, "tblDevice1", "fldKodDevice", dr, 1)
            End If

            Dim KodDev As String = dr("fldKodDevice")
            Try
                ds.Clear()
            Catch ex As Exception
            End Try

            If (TypeOfVersion = "0") Then
                da.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                              "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                             "and tblDevice.fldKodDevice=" & kodDeviceParam(da.SelectCommand, KodDev) & " "
                da.Fill(ds)
            End If

            If (TypeOfVersion = "1") Then
                daSQL.SelectCommand.CommandText = "select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprDepot, tblSprState where tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " & _
                              "AND tblDevice.fldKodState = tblSprState.fldKodState " & _
                             "and tblDevice.fldKodDevice=" & kodDeviceParam(daSQL.SelectCommand, KodDev) & " "
                daSQL.Fill(ds, "tblDevice")
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                dr1 = ds.Tables(0).Rows(0)
                t.SetString(dr1)
            Else
                Return "xxx"
            End If
            Return KodDev
        End If
        Return "xxx"
    End Function

    ''' <summary>
    ''' When the selected device admits goods (SRas), it is handed back through strKodDevice,
    ''' enable_DevicePeople is raised and the form closes.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            If t.SRas = True Then
                t = trv1.SelectedNode
                strKodDevice = t.KodDevice
                enable_DevicePeople = True
                Me.Close()
            Else
                MsgBox("Устройство не допускает товаров.", MsgBoxStyle.Information, "Внимание ...")
            End If
        End If
    End Sub

    ''' <summary>
    ''' MenuItem4 and MenuItem9 open two different report dialogs for the selected device, passing
    ''' it through strKodDevice.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            strKodDevice = t.KodDevice
            Dim frmAct As New repo_SeleCertificateInput
            frmAct.ShowDialog(Me)
        End If
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If trv1.SelectedNode IsNot Nothing Then
            Dim t As MDev = trv1.SelectedNode
            strKodDevice = t.KodDevice
            Dim frmAct As New repo_SeleCertificateInput1
            frmAct.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Passes the codes of all root devices to frmYourSelect through Arr_Motion and K_Motion, so
    ''' Arr_Motion must have room for every root. Kod_S is "2" when the form is bound to a place or
    ''' person and "1" otherwise, and Kod_Form is "2". MenuItem11 below does exactly the same.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        K_Motion = trv1.GetNodeCount(False)
        If K_Motion > 0 Then
            Dim t As MDev
            Dim k1 As Integer = 0
            For Each t In trv1.Nodes
                Arr_Motion(k1) = t.KodDevice
                k1 += 1
            Next
            Kod_S = "1"
            If StrKodPlaceDev <> "xxx" Or StrKodPeopleDev <> "xxx" Then
                Kod_S = "2"
            Else
                Kod_S = "1"
            End If
            Kod_Form = "2"
            Dim osnForm As New frmYourSelect
            osnForm.ShowDialog(Me)
        End If
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        K_Motion = trv1.GetNodeCount(False)
        If K_Motion > 0 Then
            Dim t As MDev
            Dim k1 As Integer = 0
            For Each t In trv1.Nodes
                Arr_Motion(k1) = t.KodDevice
                k1 += 1
            Next
            Kod_S = "1"
            If StrKodPlaceDev <> "xxx" Or StrKodPeopleDev <> "xxx" Then
                Kod_S = "2"
            Else
                Kod_S = "1"
            End If
            Kod_Form = "2"
            Dim osnForm As New frmYourSelect
            osnForm.ShowDialog(Me)
        End If
    End Sub
    ''' <summary>
    ''' Hidden list used only as the row source for the export below.
    ''' </summary>
    Dim lsvD As New ListView

    ''' <summary>
    ''' Exports the root devices. Arr1 has 17 rows (upper bound 16). Column 0 holds a field name and
    ''' column 4 its position, and Str_T fills the 17 values of each row in the same order, so the
    ''' two lists must change together.
    ''' </summary>
    Private Sub MenuItem5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        lsvD.Items.Clear()
        If trv1.GetNodeCount(False) > 0 Then
            Dim n_c As Integer = 16
            Dim Arr1(n_c, 4) As String
            Arr1(0, 0) = "fldNameType" : Arr1(0, 4) = "0"
            Arr1(1, 0) = "fldNameModel" : Arr1(1, 4) = "1"
            Arr1(2, 0) = "fldSerNom" : Arr1(2, 4) = "2"
            Arr1(3, 0) = "fldInvNom" : Arr1(3, 4) = "3"
            Arr1(4, 0) = "fldBillDate" : Arr1(4, 4) = "4"
            Arr1(5, 0) = "fldBillNom" : Arr1(5, 4) = "5"
            Arr1(6, 0) = "fldPrice" : Arr1(6, 4) = "6"
            Arr1(7, 0) = "fldDatePost" : Arr1(7, 4) = "7"
            Arr1(8, 0) = "fldDatePlacing" : Arr1(8, 4) = "8"
            Arr1(9, 0) = "fldNote" : Arr1(9, 4) = "9"
            Arr1(10, 0) = "fldWayBillNom" : Arr1(10, 4) = "10"
            Arr1(11, 0) = "fldWayBillDate" : Arr1(11, 4) = "11"
            Arr1(12, 0) = "fldPayNom" : Arr1(12, 4) = "12"
            Arr1(13, 0) = "fldPayDate" : Arr1(13, 4) = "13"
            Arr1(14, 0) = "fldHistoryMove" : Arr1(14, 4) = "14"
            Arr1(15, 0) = "fldKompl" : Arr1(15, 4) = "15"
            Arr1(16, 0) = "fldRas" : Arr1(16, 4) = "16"
            Me.Cursor = Cursors.WaitCursor
            Dim Str_T(16) As String
            Dim t As MDev
            For Each t In trv1.Nodes
                Str_T(0) = t.SType : Str_T(1) = t.SModel : Str_T(2) = t.SSerNom : Str_T(3) = t.SInvNom
                Str_T(4) = t.SBillDate : Str_T(5) = t.SBillNom : Str_T(6) = t.SPrice : Str_T(7) = t.SDatePost
                Str_T(8) = t.SDatePlacing : Str_T(9) = t.SNote : Str_T(10) = t.SWayBillNom : Str_T(11) = t.SWayBillDate
                Str_T(12) = t.SPayNom : Str_T(13) = t.SPayDate : Str_T(14) = CStr(t.SHistoryMove) : Str_T(15) = t.SKompl
                Str_T(16) = t.SRas
                Dim it As New ListViewItem(Str_T)
                lsvD.Items.Add(it)
            Next
            ' Export_At_Excel receives the field table, its last index, the template Device.xlt,
            ' the name "Device" and the filled list. The wait cursor shown during the export is
            ' restored afterwards.
            Export_At_Excel(Arr1, n_c, "Device.xlt", "Device", lsvD, 15, 23, True, False)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Resets the action buttons for the selected node. Outside the admin group, for another user's
    ''' device, the move buttons depend on PEnableMod and the delete button on PEnableDele. In every
    ''' other case they follow only ArrGlF1 indexes 3 and 1.
    ''' </summary>
    Private Sub trv1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect
        If NameGr <> Str_Name_Adm Then
            If trv1.SelectedNode IsNot Nothing Then
                Dim t As MDev = trv1.SelectedNode
                If t.User.ToUpper.Trim <> UsName.ToUpper.Trim Then
                    If PEnableMod = False Then
                        Button4.Enabled = False
                        Button3.Enabled = False
                        Button1.Enabled = False
                        Button2.Enabled = False
                    Else
                        Button4.Enabled = ArrGlF1(3)
                        Button3.Enabled = ArrGlF1(3)
                        Button1.Enabled = ArrGlF1(3)
                        Button2.Enabled = ArrGlF1(3)
                    End If
                    If PEnableDele = False Then
                        Button5.Enabled = False
                    Else
                        Button5.Enabled = ArrGlF1(1)
                    End If
                Else
                    Button4.Enabled = ArrGlF1(3)
                    Button3.Enabled = ArrGlF1(3)
                    Button1.Enabled = ArrGlF1(3)
                    Button2.Enabled = ArrGlF1(3)
                    Button5.Enabled = ArrGlF1(1)
                End If
            Else
                Button4.Enabled = ArrGlF1(3)
                Button3.Enabled = ArrGlF1(3)
                Button1.Enabled = ArrGlF1(3)
                Button2.Enabled = ArrGlF1(3)
                Button5.Enabled = ArrGlF1(1)
            End If
        Else
            Button4.Enabled = ArrGlF1(3)
            Button3.Enabled = ArrGlF1(3)
            Button1.Enabled = ArrGlF1(3)
            Button2.Enabled = ArrGlF1(3)
            Button5.Enabled = ArrGlF1(1)
        End If
    End Sub

    ''' <summary>
    ''' Expands every node of the tree; Button71 below collapses them all.
    ''' </summary>
    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        trv1.ExpandAll()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        trv1.CollapseAll()
    End Sub

    ''' <summary>
    ''' Searches the tree for the text in TextBoxName, with CheckBox1 passed along to seek_InTrv.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call seek_InTrv(TextBoxName, trv1, CheckBox1)
    End Sub
End Class
