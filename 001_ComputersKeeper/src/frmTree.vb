' Builds a two-pane browser of equipment locations and the devices held at each one, and lets the
' user re-parent, relocate or delete devices. init_comp runs once from the constructor, loads
' firms, shops, sites, workplaces, employees and depots through date-filtered joins, and builds
' trv1 from them. Selecting a trv1 node fills the detail labels and calls add_device, which
' rebuilds trv2 from device rows linked to their container through fldKodDevice1. Menu handlers
' write shared keys such as strKodDevice, strKodPlace and kod_show before opening other dialogs.
' Edits go through the ds8/da8 pair and are written back only when fff is True. The string "xxx"
' marks an unset key everywhere.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Image
Public Class frmTree
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' InitializeComponent must run before init_comp, because init_comp sets texts, tooltips and
    ''' image lists on the designer controls. The s1..sm11 field initializers have already run by
    ''' this point, so init_comp can overwrite them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Declared but not used by any method in this class.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' iml1 holds the six fixed images for trv1's node kinds. iml2 is refilled with one icon per
    ''' device each time trv2 is rebuilt.
    ''' </summary>
    Private iml1, iml2 As ImageList
    ''' <summary>
    ''' c1 serves the queries that build the location tree; c7 serves the device adapters da7 and
    ''' da8.
    ''' </summary>
    Private c1, c7 As OleDbConnection
    ''' <summary>
    ''' By number: 1 firms, 2 shops, 3 sites, 4 workplaces, 5 employees, 6 depots, 7 devices at the
    ''' selected location, 8 the single device row being edited. The cb and ds fields share this
    ''' numbering.
    ''' </summary>
    Private da1, da2, da3, da4, da5, da6, da7, da8 As OleDbDataAdapter
    Private cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8 As OleDbCommandBuilder
    Private ds1, ds2, ds3, ds4, ds5, ds6, ds7, ds8 As DataSet
    ''' <summary>
    ''' drs, dru, drp and drpp hold the filtered shop, site, workplace and employee rows of the
    ''' current branch while init_comp builds the tree.
    ''' </summary>
    Private drs() As DataRow
    Private dru() As DataRow
    Private drp() As DataRow
    Private drpp() As DataRow
    Dim filterExp, sortExp As String
    ''' <summary>
    ''' Class-level loop counters. i counts top-level trv1 nodes, j shops, k sites, and pp the
    ''' children of one site. init_comp copies them to remember the path of the node it should
    ''' preselect.
    ''' </summary>
    Dim i, j, k, p, s, pp As Integer
    ''' <summary>
    ''' mySelectedNode and mySel are the nodes under the pointer at the last mouse-down in trv2 and
    ''' trv1.
    ''' </summary>
    Private mySelectedNode As TreeNode
    Private mySel As TreeNode
    ''' <summary>
    ''' SelDev is the trv2 node whose device key equals strKodDevice. add_compl finds it and
    ''' add_device selects it after the rebuild.
    ''' </summary>
    Private SelDev As TreeNode
    ''' <summary>
    ''' t_drop is the device node taken with MenuItem1 and waiting to be placed into a container
    ''' with item_move. Selecting another trv1 node clears it.
    ''' </summary>
    Private t_drop As TreeNode
    ''' <summary>
    ''' fff holds Access("tblDevice"). It decides whether the editing menu items are shown and
    ''' whether any device change is written to the database.
    ''' </summary>
    Dim fff As Boolean

    Private Sub init_comp()
        ' The Russian default texts stay in place unless Lang is "2", in which case every label,
        ' message and menu caption is switched to English here.
        If Lang = "2" Then
            Me.Text = "Devices"
            s1 = "Name"
            s2 = "Description"
            s3 = "Network name"
            s4 = "Address"
            s5 = "Note"
            s6 = "Number"
            s7 = "Phone"
            s8 = "Name"
            s9 = "Post"
            s10 = "Employee"
            s_snn = " ser N "
            s_inn = " inv N "
            sm1 = "The device component of container," & Chr(13) & "also can not be displaced."
            sm2 = "Attention ..."
            sm3 = "You want to keep history of removal?"
            sm4 = "The goods are not found."
            sm5 = "Programs not found." & Chr(13) & "Will enter new?"
            sm6 = "The history of service is not entered." & Chr(13) & "Will get new?"
            sm7 = "The history of removals is not entered."
            sm8 = "The record is not found."
            sm9 = "There are components, delete at first them."
            sm10 = "The device has goods, delete at first them." & Chr(13) & "The device can not be delete."
            sm11 = "The device will be delete. Are you sure?"


            GroupBox1.Text = "Detail"
            ToolTip1.SetToolTip(Me.bPlace, "Data on workplace")
            ToolTip1.SetToolTip(Me.bPeople, "Data on employee")
            ToolTip1.SetToolTip(Me.Button1, "Expand tree")
            ToolTip1.SetToolTip(Me.Button2, "Collapse tree")
            MenuItem3.Text = "To show installed programs"
            MenuItem4.Text = "To show the goods"
            MenuItem6.Text = "Workplace"
            MenuItem7.Text = "Employee"
            MenuItem8.Text = "Warehouse"
            MenuItem1.Text = "To take object"
            item_move.Text = "To displace to the container"
            item_remove.Text = "To remove from the container"
            item_Place.Text = "To attach to a workplace"
            item_People.Text = "To attach to the employee"
            item_Depot.Text = "To displace on a warehouse"
            item_Details.Text = "Detail"
            Item_showOutlay.Text = "To show the goods"
            item_history.Text = "History of service"
            itemHistoryMove.Text = "History of removals"
            MenuItem2.Text = "The data on device"
            MenuItem5.Text = "To delete device"

        End If

        t_drop = Nothing
        SelDev = Nothing
        bPlace.Enabled = False
        bPeople.Enabled = False
        ' MenuItem1, item_move, item_remove, item_Place, item_People, item_Depot and MenuItem5 are
        ' hidden when fff is False. Item_showOutlay, the history items and the location menu stay
        ' visible.
        fff = Access("tblDevice")
        MenuItem1.Visible = fff
        item_move.Visible = fff
        item_remove.Visible = fff
        item_Place.Visible = fff
        item_People.Visible = fff
        item_Depot.Visible = fff
        MenuItem5.Visible = fff

        ' Each adapter starts with a query on key 'xxx', and each gets a command builder so that
        ' it can produce update commands later. Before every fill, add_device replaces da7
        ' outright, and the da8 users replace its CommandText and parameters.
        ds7 = New DataSet
        c7 = New OleDbConnection(S_Con)
        da7 = New OleDbDataAdapter("select * from tblsprfirm where fldkodfirm='xxx'", c7)
        cb7 = New OleDbCommandBuilder(da7)
        ds8 = New DataSet
        da8 = New OleDbDataAdapter("select * from tbldevice where fldkoddevice='xxx'", c7)
        cb8 = New OleDbCommandBuilder(da8)

        ' The order of these images fixes the image indices used below: 0 firm, 1 shop, 2 site, 3
        ' workplace, 4 employee, 5 depot.
        iml1 = New ImageList
        iml1.Images.Add(pct1.Image)
        iml1.Images.Add(pct2.Image)
        iml1.Images.Add(pct3.Image)
        iml1.Images.Add(pct4.Image)
        iml1.Images.Add(pct5.Image)
        iml1.Images.Add(pct6.Image)
        trv1.ImageList = iml1
        iml2 = New ImageList
        trv2.ImageList = iml2

        c1 = New OleDbConnection(S_Con)
        ' Firms are collected in two UNION halves: one reaches devices through workplaces, the
        ' other through employees. A firm therefore appears if any device passes the date range at
        ' either kind of location. s_where1 filters the workplace half and s_where2 the employee
        ' half. The grouping collapses duplicates, and the final ORDER BY sorts the combined
        ' result by name.
        da1 = New OleDbDataAdapter(" SELECT max(tblsprfirm.fldname) as fldName,max(tblsprfirm.fldkodfirm) as fldkodfirm FROM tblSprFirm,tblsprshop,tblsite, tblSprPlace,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprplace.fldkodshop=tblsprshop.fldkodshop and tblsprplace.fldkodsite=tblsite.fldkodsite and tbldevice.fldkodplace=tblsprplace.fldkodplace and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where1 & " group by tblsprfirm.fldName,tblsprfirm.fldkodfirm ", c1)
        da1.SelectCommand.CommandText = da1.SelectCommand.CommandText & " UNION SELECT max(tblsprfirm.fldname) as fldName,max(tblsprfirm.fldkodfirm) as fldkodfirm FROM tblSprFirm,tblsprshop,tblsite, tblSprPeople,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprpeople.fldkodshop=tblsprshop.fldkodshop and tblsprpeople.fldkodsite=tblsite.fldkodsite and tbldevice.fldkodpeople=tblsprpeople.fldkodpeople and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where2 & " group by tblsprfirm.fldName,tblsprfirm.fldkodfirm order by fldname "
        cb1 = New OleDbCommandBuilder(da1)
        ds1 = New DataSet
        ' OleDb binds "?" markers by position, not by name. The eight values must follow marker
        ' order: posting from/to, then placing from/to for the workplace half, then the same four
        ' again for the employee half. The names are only labels.
        da1.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePost2", d_x1)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePost3", d_x2)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing2", d_x1_r)
        da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing3", d_x2_r)
        da1.Fill(ds1)

        ' Shops use the same two-path UNION and the same eight positional dates as the firm query.
        ' Each shop row carries its firm key so the tree loop can filter shops per firm.
        da2 = New OleDbDataAdapter(" SELECT max(tblsprshop.fldkodfirm) as fldkodfirm, max(tblsprshop.fldname) as fldName,max(tblsprshop.fldkodshop) as fldkodshop,max(tblsprshop.fldadr) as fldadr FROM tblSprShop,tblsprfirm,tblsite, tblSprPlace,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprshop.fldkodshop=tblsprplace.fldkodshop and tblsprplace.fldkodsite=tblsite.fldkodsite and tbldevice.fldkodplace=tblsprplace.fldkodplace and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where1 & " group by tblsprshop.fldName,tblsprshop.fldkodshop,tblsprshop.fldadr,tblsprshop.fldkodfirm ", c1)
        da2.SelectCommand.CommandText = da2.SelectCommand.CommandText & " UNION SELECT max(tblsprshop.fldkodfirm) as fldkodfirm, max(tblsprshop.fldname) as fldName,max(tblsprshop.fldkodshop) as fldkodshop,max(tblsprshop.fldadr) as fldadr FROM tblsprshop,tblSprFirm,tblsite, tblSprPeople,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprshop.fldkodshop=tblsprpeople.fldkodshop and tblsprpeople.fldkodsite=tblsite.fldkodsite and tbldevice.fldkodpeople=tblsprpeople.fldkodpeople and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where2 & " group by tblsprshop.fldName,tblsprshop.fldkodshop,tblsprshop.fldkodfirm order by fldname "
        cb2 = New OleDbCommandBuilder(da2)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePost2", d_x1)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePost3", d_x2)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing2", d_x1_r)
        da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing3", d_x2_r)
        ds2 = New DataSet
        da2.Fill(ds2)

        ' Sites use the same UNION over workplace and employee links. They carry firm and shop
        ' keys for filtering, and phone and address for the node text.
        da3 = New OleDbDataAdapter(" SELECT max(tblsite.fldkodfirm) as fldkodfirm, max(tblsite.fldnamesite) as fldNamesite,max(tblsite.fldkodshop) as fldkodshop,max(tblsite.fldadr) as fldadr,max(tblSite.fldphone) as fldphone,max(tblsite.fldkodsite) as fldkodsite FROM tblSprShop,tblsite,tblsprfirm, tblSprPlace,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprshop.fldkodshop=tblsprplace.fldkodshop and tblsite.fldkodsite=tblsprplace.fldkodsite and tbldevice.fldkodplace=tblsprplace.fldkodplace and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where1 & " group by tblsite.fldNamesite,tblsite.fldkodsite ", c1)
        da3.SelectCommand.CommandText = da3.SelectCommand.CommandText & " UNION SELECT max(tblsite.fldkodfirm) as fldkodfirm, max(tblsite.fldnamesite) as fldNamesite,max(tblsite.fldkodshop) as fldkodshop,max(tblsite.fldadr) as fldadr,max(tblSite.fldphone) as fldphone,max(tblsite.fldkodsite) as fldkodsite FROM tblsprshop,tblsite,tblSprFirm, tblSprPeople,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprshop.fldkodshop=tblsprpeople.fldkodshop and tblsite.fldkodsite=tblsprpeople.fldkodsite and tbldevice.fldkodpeople=tblsprpeople.fldkodpeople and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where2 & " group by tblsite.fldNamesite,tblsite.fldkodsite order by fldnamesite "
        cb3 = New OleDbCommandBuilder(da3)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePost2", d_x1)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePost3", d_x2)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing2", d_x1_r)
        da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing3", d_x2_r)
        ds3 = New DataSet
        da3.Fill(ds3)

        ' Workplaces are reached only through the workplace join filtered by s_where1. This query
        ' therefore needs just the four date values of a single half.
        da4 = New OleDbDataAdapter(" SELECT max(tblsprplace.fldname) as fldname,max(tblsprplace.fldkodplace) as fldkodplace, max(tblsprplace.fldhar) as fldhar,max(tblsprplace.fldkodshop) as fldkodshop,max(tblsprplace.fldadr) as fldadr,max(tblSprplace.fldnetname) as fldnetname,max(tblsprplace.fldkodsite) as fldkodsite,max(tblsprplace.fldkodfirm) as fldkodfirm FROM tblSprShop,tblsite,tblsprfirm, tblSprPlace,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprshop.fldkodshop=tblsprplace.fldkodshop and tblsite.fldkodsite=tblsprplace.fldkodsite and tbldevice.fldkodplace=tblsprplace.fldkodplace and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where1 & " group by tblsprplace.fldName,tblsprplace.fldkodplace order by tblsprplace.fldname,tblsprplace.fldkodplace", c1)
        cb4 = New OleDbCommandBuilder(da4)
        da4.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da4.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da4.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da4.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        ds4 = New DataSet
        da4.Fill(ds4)

        ' Employees are reached only through the employee join filtered by s_where2, again with
        ' four positional dates.
        da5 = New OleDbDataAdapter(" SELECT max(tblsprpeople.fldfio) as fldfio,max(tblsprpeople.fldkodpeople) as fldkodpeople, max(tblsprpeople.flddol) as flddol,max(tblsprpeople.fldkodshop) as fldkodshop,max(tblsprpeople.fldadr) as fldadr,max(tblSprpeople.fldphone) as fldphone,max(tblsprpeople.fldkodsite) as fldkodsite,max(tblsprpeople.fldkodfirm) as fldkodfirm FROM tblSprShop,tblsite,tblsprfirm, tblSprPeople,tbldevice,tblsprtype,tblsprmodel where tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprshop.fldkodshop=tblsprpeople.fldkodshop and tblsite.fldkodsite=tblsprpeople.fldkodsite and tbldevice.fldkodpeople=tblsprpeople.fldkodpeople and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where2 & " group by tblsprpeople.fldfio,tblsprpeople.fldkodpeople order by tblsprpeople.fldfio,tblsprpeople.fldkodpeople", c1)
        cb5 = New OleDbCommandBuilder(da5)
        da5.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da5.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da5.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da5.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        ds5 = New DataSet
        da5.Fill(ds5)

        Dim row As DataRow
        Dim nFirm, nShop, nSite As Integer
        Dim nItem As Integer
        Dim tFirm, tPlace, tPeople, tShop, tSite As TreeNodeF
        Dim found As Boolean = False
        i = 0
        ' Builds the tree firm → shop → site → (workplaces, then employees). Each level filters
        ' the next DataSet in memory by the keys of its ancestors and sorts the result. A node is
        ' added to its parent only after all of its own children have been attached.
        For Each row In ds1.Tables(0).Rows
            tFirm = New TreeNodeF
            tFirm.Text = Trim(row("fldName"))
            tFirm.ImageIndex = 0
            tFirm.SelectedImageIndex = 0
            tFirm.KodFirm = row("fldKodFirm")
            ' The DataTable.Select filter compares the key as a quoted string. With CurrentRows,
            ' only rows that are not deleted are returned.
            filterExp = "fldKodFirm = '" + row("fldKodFirm") + "'"
            sortExp = "fldName"
            drs = ds2.Tables(0).Select(filterExp, sortExp, DataViewRowState.CurrentRows)
            For j = 0 To drs.Length - 1
                tShop = New TreeNodeF
                tShop.Text = drs(j)("fldName") + ", " + drs(j)("fldAdr")
                tShop.ImageIndex = 1
                tShop.SelectedImageIndex = 1
                tShop.KodFirm = drs(j)("fldKodFirm")
                tShop.KodShop = drs(j)("fldKodShop")
                filterExp = "fldkodfirm = '" + row("fldKodFirm") + "' and fldkodshop='" + drs(j)("fldKodShop") + "' "
                sortExp = "fldNameSite"
                ' Sites are matched on both the firm key and the shop key, so two shops of
                ' different firms that share a site key stay separate.
                dru = ds3.Tables(0).Select(filterExp, sortExp, DataViewRowState.CurrentRows)
                For k = 0 To dru.Length - 1
                    tSite = New TreeNodeF
                    tSite.Text = dru(k)("fldNameSite") + ", " + dru(k)("fldPhone") + ", " + dru(k)("fldAdr")
                    tSite.ImageIndex = 2
                    tSite.SelectedImageIndex = 2
                    tSite.KodFirm = dru(k)("fldKodFirm")
                    tSite.KodShop = dru(k)("fldKodShop")
                    tSite.KodSite = dru(k)("fldKodSite")
                    filterExp = "fldkodfirm = '" + row("fldKodFirm") + "' and fldkodshop='" + drs(j)("fldKodShop") + "' and fldKodSite='" + dru(k)("fldKodSite") + "' "
                    sortExp = "fldName"
                    drp = ds4.Tables(0).Select(filterExp, sortExp, DataViewRowState.CurrentRows)
                    ' pp is reset for every site and keeps counting across both loops, so
                    ' employees are indexed after the site's workplaces. With 2 workplaces and 3
                    ' employees, the third employee gets pp = 4, its real position in tSite.Nodes.
                    pp = 0
                    For p = 0 To drp.Length - 1
                        tPlace = New TreeNodeF
                        tPlace.Text = drp(p)("fldName") + ", " + drp(p)("fldhar") + ", " + drp(p)("fldAdr") + ", " + drp(p)("fldnetname")
                        tPlace.ImageIndex = 3
                        tPlace.SelectedImageIndex = 3
                        tPlace.KodFirm = drp(p)("fldKodFirm")
                        tPlace.KodShop = drp(p)("fldKodShop")
                        tPlace.KodSite = drp(p)("fldKodSite")
                        tPlace.KodPlace = drp(p)("fldKodPlace")
                        ' When this workplace is the one in strKodPlace, the firm, shop, site and
                        ' child positions are kept so it can be selected after loading. If several
                        ' nodes match, the last one wins.
                        If tPlace.KodPlace = strKodPlace Then
                            nFirm = i
                            nShop = j
                            nSite = k
                            nItem = pp
                            found = True
                        End If
                        tSite.Nodes.Add(tPlace)
                        pp = pp + 1
                    Next
                    filterExp = "fldkodfirm = '" + row("fldKodFirm") + "' and fldkodshop='" + drs(j)("fldKodShop") + "' and fldKodSite='" + dru(k)("fldKodSite") + "' "
                    sortExp = "fldfio"
                    drpp = ds5.Tables(0).Select(filterExp, sortExp, DataViewRowState.CurrentRows)
                    For s = 0 To drpp.Length - 1
                        tPeople = New TreeNodeF
                        tPeople.Text = drpp(s)("fldFio") + ", " + drpp(s)("flddol") + ", " + drpp(s)("fldAdr") + ", " + drpp(s)("fldPhone")
                        tPeople.ImageIndex = 4
                        tPeople.SelectedImageIndex = 4
                        tPeople.KodFirm = drpp(s)("fldKodFirm")
                        tPeople.KodShop = drpp(s)("fldKodShop")
                        tPeople.KodSite = drpp(s)("fldKodSite")
                        tPeople.KodPeople = drpp(s)("fldKodPeople")
                        ' This is the same bookkeeping for the employee in strKodPeople. nItem
                        ' uses pp, which already includes the workplaces added before it.
                        If tPeople.KodPeople = strKodPeople Then
                            nFirm = i
                            nShop = j
                            nSite = k
                            nItem = pp
                            found = True
                        End If
                        tSite.Nodes.Add(tPeople)
                        pp = pp + 1
                    Next
                    tShop.Nodes.Add(tSite)
                Next
                tFirm.Nodes.Add(tShop)
            Next
            trv1.Nodes.Add(tFirm)
            i = i + 1
        Next

        ' Depots form extra top-level nodes after the firms. They join devices directly through
        ' fldKodDepot, are filtered by s_where3, and take four positional dates.
        da6 = New OleDbDataAdapter(" SELECT max(tblsprdepot.fldname) as fldName,max(tblsprdepot.fldkoddepot) as fldkoddepot,max(tblsprdepot.fldadr) as fldadr FROM tblSprdepot, tbldevice,tblsprtype,tblsprmodel where tblsprdepot.fldKoddepot=tbldevice.fldkoddepot and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " & s_where3 & " group by tblsprdepot.fldName,tblsprdepot.fldkoddepot ", c1)
        cb6 = New OleDbCommandBuilder(da6)
        ds6 = New DataSet
        da6.SelectCommand.Parameters.AddWithValue("fldDatePost", d_x1)
        da6.SelectCommand.Parameters.AddWithValue("fldDatePost1", d_x2)
        da6.SelectCommand.Parameters.AddWithValue("fldDatePlacing", d_x1_r)
        da6.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", d_x2_r)
        da6.Fill(ds6)
        For Each row In ds6.Tables(0).Rows
            tFirm = New TreeNodeF
            tFirm.Text = Trim(row("fldName")) & ", " & Trim(row("fldAdr"))
            tFirm.ImageIndex = 5
            tFirm.SelectedImageIndex = 5
            tFirm.KodDepot = row("fldKodDepot")
            ' i continues from the firm count, so nFirm is the depot's top-level index. With 3
            ' firms, the second depot is trv1.Nodes(4).
            If tFirm.KodDepot = strKodDepot Then
                nFirm = i
                found = True
            End If
            trv1.Nodes.Add(tFirm)
            i = i + 1
        Next

        If found Then
            ' A workplace or employee match is reached by four index hops. For example, nFirm 1,
            ' nShop 0, nSite 2 and nItem 4 give the fifth child of the third site of the first
            ' shop of the second firm. Otherwise only nFirm is used, which is the depot case.
            If strKodPlace <> "xxx" Or strKodPeople <> "xxx" Then
                trv1.SelectedNode = trv1.Nodes(nFirm).Nodes(nShop).Nodes(nSite).Nodes(nItem)
            Else
                trv1.SelectedNode = trv1.Nodes(nFirm)
            End If
            ' Selecting the node and focusing the tree raises AfterSelect, which loads the details
            ' and the device tree for the preselected location.
            trv1.Select()
        End If

    End Sub

    Private Sub trv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv1.AfterSelect

        ' The adapter is created empty and then refilled with a parameterized query for whichever
        ' key the node carries. A new connection and DataSet are made on every selection.
        Dim c_emp As New OleDbConnection(S_Con)
        Dim da_emp As New OleDbDataAdapter(" select * from tblsprplace where fldkodplace='xxx'", c_emp)
        Dim cb_emp As New OleDbCommandBuilder(da_emp)
        Dim ds_emp As New DataSet
        ' This local fff shadows the class field. Here it only records whether the node had
        ' details to show, and the field used for write permission is left unchanged.
        Dim fff As Boolean
        ' Any pending "take" from MenuItem1 is cleared whenever the location selection changes.
        t_drop = Nothing
        Dim t As TreeNodeF
        If Not trv1.SelectedNode Is Nothing Then
            ' Every node in trv1 is created as TreeNodeF by init_comp, which makes this conversion
            ' possible.
            t = trv1.SelectedNode
            fff = False
            ' bPeople needs a workplace node and bPlace needs an employee node. Each button looks
            ' up the linked record of the other kind.
            If t.KodPlace <> "xxx" Then
                bPeople.Enabled = True
            Else
                bPeople.Enabled = False
            End If

            If t.KodPeople <> "xxx" Then
                bPlace.Enabled = True
            Else
                bPlace.Enabled = False
            End If


            ' init_comp sets at most one of KodPlace, KodPeople and KodDepot on any node. So at
            ' most one of the three detail branches below runs, and firm, shop and site nodes run
            ' none.
            If t.KodPlace <> "xxx" Then
                Try
                    ' On the first fill the DataSet has no tables and Tables(0) throws, so the
                    ' clear is wrapped in a Try that ignores the error.
                    ds_emp.Tables(0).Clear()
                Catch ex As Exception
                End Try
                da_emp.SelectCommand.CommandText = " select * from tblsprplace where fldkodplace=? "
                da_emp.SelectCommand.Parameters.Clear()
                da_emp.SelectCommand.Parameters.AddWithValue("fldkodplace", t.KodPlace)
                da_emp.Fill(ds_emp)
                fff = True
                lName.Text = s1
                lHar.Text = s2
                lNetName.Text = s3
                lAdr.Text = s4
                lNote.Text = s5
                lTn.Text = ""
                lPhone.Text = ""
                If ds_emp.Tables(0).Rows.Count > 0 Then
                    tName.Text = Trim(ds_emp.Tables(0).Rows(0)("fldName"))
                    tHar.Text = Trim(ds_emp.Tables(0).Rows(0)("fldHar"))
                    tNetName.Text = Trim(ds_emp.Tables(0).Rows(0)("fldNetName"))
                    tAdr.Text = Trim(ds_emp.Tables(0).Rows(0)("fldAdr"))
                    tNote.Text = Trim(ds_emp.Tables(0).Rows(0)("fldNote"))
                End If
                tTn.Text = ""
                tPhone.Text = ""
            End If

            ' For an employee, the labels switch to name and post, and the number and phone rows
            ' are filled as well.
            If t.KodPeople <> "xxx" Then
                Try
                    ds_emp.Tables(0).Clear()
                Catch ex As Exception
                End Try
                da_emp.SelectCommand.CommandText = " select * from tblsprpeople where fldkodpeople=? "
                da_emp.SelectCommand.Parameters.Clear()
                da_emp.SelectCommand.Parameters.AddWithValue("fldkodpeople", t.KodPeople)
                da_emp.Fill(ds_emp)
                fff = True
                lName.Text = s8
                lHar.Text = s9
                lNetName.Text = s3
                lAdr.Text = s4
                lNote.Text = s5
                lTn.Text = s6
                lPhone.Text = s7
                If ds_emp.Tables(0).Rows.Count > 0 Then
                    tName.Text = Trim(ds_emp.Tables(0).Rows(0)("fldFio"))
                    tHar.Text = Trim(ds_emp.Tables(0).Rows(0)("fldDol"))
                    tNetName.Text = Trim(ds_emp.Tables(0).Rows(0)("fldNetName"))
                    tAdr.Text = Trim(ds_emp.Tables(0).Rows(0)("fldAdr"))
                    tNote.Text = Trim(ds_emp.Tables(0).Rows(0)("fldNote"))
                    tTn.Text = Trim(ds_emp.Tables(0).Rows(0)("fldTn"))
                    tPhone.Text = Trim(ds_emp.Tables(0).Rows(0)("fldPhone"))

                End If
            End If

            ' For a depot, the second row shows the fldFio column under the employee caption. The
            ' network name, number and phone rows are blanked.
            If t.KodDepot <> "xxx" Then
                Try
                    ds_emp.Tables(0).Clear()
                Catch ex As Exception
                End Try
                da_emp.SelectCommand.CommandText = " select * from tblsprdepot where fldkoddepot=? "
                da_emp.SelectCommand.Parameters.Clear()
                da_emp.SelectCommand.Parameters.AddWithValue("fldkoddepot", t.KodDepot)
                da_emp.Fill(ds_emp)
                fff = True
                lName.Text = s1
                lHar.Text = s10
                lNetName.Text = ""
                lAdr.Text = s4
                lNote.Text = s5
                lTn.Text = ""
                lPhone.Text = ""
                If ds_emp.Tables(0).Rows.Count > 0 Then
                    tName.Text = Trim(ds_emp.Tables(0).Rows(0)("fldName"))
                    tHar.Text = Trim(ds_emp.Tables(0).Rows(0)("fldFio"))
                    tAdr.Text = Trim(ds_emp.Tables(0).Rows(0)("fldAdr"))
                    tNote.Text = Trim(ds_emp.Tables(0).Rows(0)("fldNote"))
                End If
                tNetName.Text = ""
                tTn.Text = ""
                tPhone.Text = ""
            End If

            ' When no detail was found, the labels are cleared and both trees lose their context
            ' menus, so device actions cannot be started from firm, shop or site nodes.
            If fff = False Then
                lName.Text = ""
                lHar.Text = ""
                lNetName.Text = ""
                lAdr.Text = ""
                lNote.Text = ""
                lTn.Text = ""
                lPhone.Text = ""
                tName.Text = ""
                tHar.Text = ""
                tNetName.Text = ""
                tAdr.Text = ""
                tNote.Text = ""
                tTn.Text = ""
                tPhone.Text = ""
                showContext(False)
                showContext1(False)
            Else
                showContext(True)
                showContext1(True)
            End If

            ' Arguments follow add_device's order: place, depot, people. The unset keys are passed
            ' as "xxx" and match devices whose column holds "xxx".
            If t.KodPlace <> "xxx" Or t.KodPeople <> "xxx" Or t.KodDepot <> "xxx" Then
                add_device(t.KodPlace, t.KodDepot, t.KodPeople)
            Else
                trv2.Nodes.Clear()
            End If

            ' Programs (MenuItem3) are offered for every node but a depot, and arrivals
            ' (MenuItem8) only for a depot. Workplace and employee data are shown only for their
            ' own node kinds.
            If t.KodDepot <> "xxx" Then
                MenuItem3.Visible = False
                MenuItem8.Visible = True
            Else
                MenuItem3.Visible = True
                MenuItem8.Visible = False
            End If

            If t.KodPlace <> "xxx" Then
                MenuItem6.Visible = True
            Else
                MenuItem6.Visible = False
            End If

            If t.KodPeople <> "xxx" Then
                MenuItem7.Visible = True
            Else
                MenuItem7.Visible = False

            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds trv2 with all devices whose place, employee and depot columns equal the three given
    ''' keys exactly. It then selects the device named by strKodDevice, if that device is among
    ''' them.
    ''' </summary>
    Private Sub add_device(ByVal kodplace As String, ByVal koddepot As String, ByVal kodpeople As String)

        Try
            ' The old rows are removed so the fill below does not mix devices from the previous
            ' location. On the first call there is no table and the error is ignored.
            ds7.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try

        ' The parameters are added in marker order: place, people, depot. The join brings the type
        ' name, model name and type icon used for each node's text and image.
        da7 = New OleDbDataAdapter(" SELECT tbldevice.*,tblsprtype.fldnametype,tblsprmodel.fldnamemodel, tblsprType.fldicoType FROM tbldevice,tblsprtype,tblsprmodel where tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel and fldkodplace=? and fldkodpeople=? and fldkoddepot=? order by tblsprtype.fldnametype,tblsprmodel.fldnamemodel", c7)
        da7.SelectCommand.Parameters.AddWithValue("fldkodplace", kodplace)
        da7.SelectCommand.Parameters.AddWithValue("fldkodpeople", kodpeople)
        da7.SelectCommand.Parameters.AddWithValue("fldkoddepot", koddepot)
        da7.Fill(ds7)
        Dim t1 As TreeNode

        ' SelDev is reset here and set again by add_compl only when a rebuilt node's key equals
        ' strKodDevice.
        SelDev = Nothing
        ' add_compl adds one image per device in build order, so the image list must start empty
        ' to keep node image indices aligned.
        iml2.Images.Clear()
        If ds7.Tables(0).Rows.Count > 0 Then
            trv2.Nodes.Clear()
            trv2.Enabled = True
            showContext(True)
            ' The build starts with devices whose container key fldKodDevice1 is "xxx", which are
            ' the top-level devices.
            add_compl(Nothing, "xxx")
            ' When there is a single root with no children, a temporary "-" child is added, the
            ' tree is expanded and collapsed, and the child is removed again. When there is a
            ' single root that has children, the tree is simply expanded and collapsed.
            If trv2.Nodes.Count = 1 Then
                If trv2.Nodes(0).GetNodeCount(False) = 0 Then
                    t1 = New TreeNode("-")

                    trv2.Nodes(0).Nodes.Add(t1)
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                    t1.Remove()
                Else
                    trv2.ExpandAll()
                    trv2.CollapseAll()
                End If
            End If
        Else
            trv2.Nodes.Clear()
        End If

        trv2.Enabled = True
        showContext(True)
        If Not SelDev Is Nothing Then
            trv2.SelectedNode = SelDev
            trv2.Select()
        End If

    End Sub

    'add compl
    Private Sub add_compl(ByRef t As TreeNode, ByVal fexp As String)


        Dim filterExp As String
        Dim sortExp As String
        Dim drs() As DataRow
        Dim i As Integer
        Dim ImageByteArray(1500) As Byte
        Dim ms As IO.MemoryStream
        Dim t1 As TreeNode
        Dim s As String
        ' fexp is trimmed here but not the stored fldKodDevice1 values, so the match is exact
        ' against the column contents.
        filterExp = "fldKodDevice1 = '" & Trim(fexp) & "'"
        sortExp = "fldnametype, fldNameModel"
        drs = ds7.Tables(0).Select(filterExp, sortExp, DataViewRowState.CurrentRows)
        If drs.Length > 0 Then
            For i = 0 To drs.Length - 1
                ' The type icon is stored as bytes and decoded into a new image for each device,
                ' even when devices share a type. iml2 therefore grows by one entry per device.
                ImageByteArray = DirectCast(drs(i)("fldIcoType"), Byte())
                ms = New System.IO.MemoryStream(ImageByteArray)
                iml2.Images.Add(Image.FromStream(ms))
                s = Trim(drs(i)("fldNameType"))
                s = s + " (" + Trim(drs(i)("fldNameModel")) + ")"
                ' The serial and inventory numbers are appended only when non-blank, for example
                ' "Printer (X) ser N 123" in English mode.
                If Trim(drs(i)("fldSerNom")) <> "" Then
                    s = s & s_snn & Trim(drs(i)("fldSerNom"))
                End If
                If Trim(drs(i)("fldInvNom")) <> "" Then
                    s = s & s_inn & Trim(drs(i)("fldInvNom"))
                End If
                ' The image just added is the last in the list. With root A holding component B, A
                ' gets index 0 and B gets index 1, because A's image is added before the recursion
                ' into B.
                t1 = New TreeNode(s, iml2.Images.Count - 1, iml2.Images.Count - 1)
                t1.Tag = drs(i)("fldKodDevice")
                ' Tag holds the device key and is compared as a string with strKodDevice to find
                ' the node to reselect.
                If t1.Tag = strKodDevice Then
                    SelDev = t1
                End If
                add_compl(t1, drs(i)("fldKodDevice"))
                If t Is Nothing Then
                    trv2.Nodes.Add(t1)
                Else
                    t.Nodes.Add(t1)
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' The device menu is attached to trv2 only while a location with details is selected.
    ''' Detaching it turns off right-click actions.
    ''' </summary>
    Private Sub showContext(ByVal l As Boolean)
        If l Then
            trv2.ContextMenu = Me.ContextMenu1
        Else
            trv2.ContextMenu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A right-click does not change a TreeView's selection by itself. Selecting the node under the
    ''' pointer makes the context menu act on that node.
    ''' </summary>
    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown

        mySel = trv1.GetNodeAt(e.X, e.Y)
        If Not mySel Is Nothing Then
            trv1.SelectedNode = mySel
            trv1.Select()
        End If

    End Sub
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown

        mySelectedNode = trv2.GetNodeAt(e.X, e.Y)
        If Not mySelectedNode Is Nothing Then
            trv2.SelectedNode = mySelectedNode
            trv2.Select()
        End If

    End Sub

    ''' <summary>
    ''' Records the device currently selected in trv2 as the one to move. item_move needs this first
    ''' and stays disabled until it is set.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Not trv1.SelectedNode Is Nothing Then
            t_drop = trv2.SelectedNode
        End If
    End Sub

    Private Sub item_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_move.Click

        If Not t_drop Is Nothing Then
            ' A device cannot be dropped onto itself or one of its parts. Only the row of the selected target is
            ' checked for fldKompl.
            If Not trv2.SelectedNode Is Nothing AndAlso trv2.SelectedNode.Tag <> t_drop.Tag Then
                ' isInside is checked before anything is read or written, and a True result ends
                ' the move at once.
                If isInside(trv2.SelectedNode, t_drop) Then Exit Sub
                Try
                    ds8.Tables(0).Rows.Clear()
                Catch ex As Exception

                End Try
                da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
                da8.SelectCommand.Parameters.Clear()
                da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", CStr(trv2.SelectedNode.Tag))
                da8.Fill(ds8)

                If ds8.Tables(0).Rows.Count > 0 Then
                    ' The move goes ahead only when the target row's fldKompl is True. Otherwise
                    ' nothing changes and t_drop stays pending.
                    If ds8.Tables(0).Rows(0)("fldKompl") = True Then
                        ' strKodDevice is set only for the frmPlacing dialog and reset to "xxx"
                        ' afterwards, so later code does not see a stale key.
                        strKodDevice = t_drop.Tag
                        Dim f_place As New frmPlacing
                        f_place.ShowDialog(Me)
                        strKodDevice = "xxx"
                        ' The node is detached from its old parent before being re-added under the
                        ' target, because a TreeNode can belong to only one parent.
                        t_drop.Remove()
                        trv2.SelectedNode.Nodes.Add(t_drop)
                        Try
                            ds8.Tables(0).Rows.Clear()
                        Catch ex As Exception

                        End Try
                        da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
                        da8.SelectCommand.Parameters.Clear()
                        da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", CStr(t_drop.Tag))
                        da8.Fill(ds8)

                        If ds8.Tables(0).Rows.Count > 0 Then
                            ' The moved device's container key becomes the target's key. It is
                            ' saved only when fff allows writes; otherwise only the on-screen tree
                            ' changes.
                            ds8.Tables(0).Rows(0)("fldKodDevice1") = trv2.SelectedNode.Tag
                            If fff Then
                                update_table(ds8, da8, "tblDevice", "fldKodDevice")
                            End If
                        End If

                        t_drop = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lifts the selected component out of its container to trv2's root and sets its container key
    ''' to "xxx". ContextMenu1_Popup disables this item for nodes that are already at the root.
    ''' </summary>
    Private Sub item_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_remove.Click

        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            Dim f_place As New frmPlacing
            f_place.ShowDialog(Me)
            strKodDevice = "xxx"
            t_drop = trv2.SelectedNode
            t_drop.Remove()
            trv2.Nodes.Add(t_drop)

            Try
                ds8.Tables(0).Rows.Clear()
            Catch ex As Exception

            End Try
            da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
            da8.SelectCommand.Parameters.Clear()
            da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", CStr(t_drop.Tag))
            da8.Fill(ds8)

            If ds8.Tables(0).Rows.Count > 0 Then
                ds8.Tables(0).Rows(0)("fldKodDevice1") = "xxx"
                If fff Then
                    update_table(ds8, da8, "tblDevice", "fldKodDevice")
                End If
            End If

            t_drop = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Only top-level devices can be moved to a workplace; a component gets the sm1 warning
    ''' instead. The chosen place comes back from frmShowPlace through strKodPlace, once
    ''' enable_SelectPlace is True.
    ''' </summary>
    Private Sub item_Place_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Place.Click
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                strKodPlace = "xxx"
                enable_SelectPlace = False
                strTextPlace = ""
                Dim frm As New frmShowPlace
                frm.ShowDialog(Me)
                If enable_SelectPlace = True Then
                    Dim t_trv1 As TreeNodeF

                    t_trv1 = trv1.SelectedNode

                    ' Choosing the place the device already occupies does nothing. Otherwise the
                    ' order is: optional history, the placing dialog, a recursive update of the
                    ' device and all its components, then removal of the node from this location's
                    ' view.
                    If t_trv1.KodPlace <> strKodPlace Then
                        addHistoryPlace(CStr(trv2.SelectedNode.Tag), strKodPlace)
                        strKodDevice = trv2.SelectedNode.Tag
                        Dim f_place As New frmPlacing
                        f_place.ShowDialog(Me)
                        strKodDevice = "xxx"
                        moveOnPlace(trv2.SelectedNode, strKodPlace)
                        trv2.SelectedNode.Remove()

                    End If
                End If
                enable_SelectPlace = False
                trv1.Select()
            Else
                MsgBox(sm1, MsgBoxStyle.Exclamation, sm2)
            End If

        End If

    End Sub

    ''' <summary>
    ''' This mirrors item_Place_Click for employees, with frmShowPeople returning strKodPeople and
    ''' enable_SelectPeople.
    ''' </summary>
    Private Sub item_People_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_People.Click
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                strKodPeople = "xxx"
                enable_SelectPeople = False
                strTextPeople = ""
                Dim frm As New frmShowPeople
                frm.ShowDialog(Me)
                If enable_SelectPeople = True Then
                    Dim t_trv1 As TreeNodeF

                    t_trv1 = trv1.SelectedNode

                    If t_trv1.KodPeople <> strKodPeople Then
                        addHistoryPlace(CStr(trv2.SelectedNode.Tag), strKodPeople)
                        strKodDevice = trv2.SelectedNode.Tag
                        Dim f_place As New frmPlacing
                        f_place.ShowDialog(Me)
                        strKodDevice = "xxx"
                        moveOnPeople(trv2.SelectedNode, strKodPeople)
                        trv2.SelectedNode.Remove()

                    End If
                End If
                enable_SelectPeople = False
                trv1.Select()
            Else
                MsgBox(sm1, MsgBoxStyle.Exclamation, sm2)
            End If

        End If

    End Sub

    ''' <summary>
    ''' This mirrors item_Place_Click for depots, with frmSeleDepot returning strKodDepot and
    ''' enable_Depot.
    ''' </summary>
    Private Sub item_Depot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Depot.Click

        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then

                strKodDepot = "xxx"
                Dim frm As New frmSeleDepot
                frm.ShowDialog(Me)
                If enable_Depot = True Then
                    Dim t_trv1 As TreeNodeF

                    t_trv1 = trv1.SelectedNode

                    If t_trv1.KodDepot <> strKodDepot Then
                        addHistoryPlace(CStr(trv2.SelectedNode.Tag), strKodDepot)
                        strKodDevice = trv2.SelectedNode.Tag
                        Dim f_place As New frmPlacing
                        f_place.ShowDialog(Me)
                        strKodDevice = "xxx"
                        moveOnDepot(trv2.SelectedNode, strKodDepot)
                        trv2.SelectedNode.Remove()
                        trv1.Select()
                        enable_Depot = False
                    End If
                End If
            Else
                MsgBox(sm1, MsgBoxStyle.Exclamation, sm2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Det_Add is set to True before det opens the details dialog.
    ''' </summary>
    Private Sub item_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_Details.Click
        Det_Add = True
        det()
    End Sub

    Private Sub Item_showOutlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_showOutlay.Click


        If Not trv2.SelectedNode Is Nothing Then

            ' kod_show 3 and type_Move 5 select the device view in frmShow, and all three location
            ' keys are cleared. The query looks for goods rows tied to this device that have no
            ' place, employee or depot.
            kod_show = 3
            type_Move = 5
            strKodDevice = trv2.SelectedNode.Tag
            strKodPlace = "xxx"
            strKodPeople = "xxx"
            strKodDepot = "xxx"

            Dim c As New OleDbConnection(S_Con)
            Dim cm As New OleDbCommand("select * from tblmotionoutlay where fldkodplace='xxx' and fldkodpeople='xxx' and fldkoddepot='xxx' and fldkoddevice=? ", c)
            cm.Parameters.AddWithValue("fldkoddevice", strKodDevice)
            If c.State = ConnectionState.Closed Then
                c.Open()
            End If
            ' ExecuteScalar returns Nothing when the query yields no rows. That case shows the sm4
            ' message instead of opening frmShow, and kod_show is reset to 0 only after frmShow
            ' has been shown.
            Dim st_exp As Object = cm.ExecuteScalar
            c.Close()
            If st_exp Is Nothing Then
                MsgBox(sm4, MsgBoxStyle.Exclamation, sm2)
            Else
                Dim frm As New frmShow
                frm.ShowDialog(Me)
                kod_show = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' When no service history exists, the user may still open frmShowHistoryService to start one.
    ''' Otherwise it opens straight away.
    ''' </summary>
    Private Sub item_history_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item_history.Click
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            Dim c As New OleDbConnection(S_Con)
            Dim cm As New OleDbCommand("select * from tblhistoryservice where fldkoddevice=? ", c)
            cm.Parameters.AddWithValue("fldkoddevice", strKodDevice)
            If c.State = ConnectionState.Closed Then
                c.Open()
            End If
            Dim st_exp As Object = cm.ExecuteScalar
            c.Close()
            If st_exp Is Nothing Then
                If MsgBox(sm6, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sm2) = MsgBoxResult.Ok Then
                    Dim frm As New frmShowHistoryService
                    frm.ShowDialog(Me)
                End If
            Else
                Dim frm As New frmShowHistoryService
                frm.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike service history, a missing move history only shows the sm7 message, and no dialog is
    ''' opened.
    ''' </summary>
    Private Sub itemHistoryMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemHistoryMove.Click
        If Not trv2.SelectedNode Is Nothing Then

            strKodDevice = trv2.SelectedNode.Tag
            Dim c As New OleDbConnection(S_Con)
            Dim cm As New OleDbCommand("select * from tblhistorymove where fldkoddevice=? ", c)
            cm.Parameters.AddWithValue("fldkoddevice", strKodDevice)
            If c.State = ConnectionState.Closed Then
                c.Open()
            End If
            Dim st_exp As Object = cm.ExecuteScalar
            c.Close()
            If Not st_exp Is Nothing Then
                Dim frm As New frmShowHistoryMove
                frm.ShowDialog(Me)
            Else
                MsgBox(sm7, MsgBoxStyle.Information, sm2)
            End If

        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If Not trv2.SelectedNode Is Nothing Then

            strKodDevice = trv2.SelectedNode.Tag
            Dim frm As New repo_SeleDevice
            frm.ShowDialog(Me)

        End If
    End Sub

    ''' <summary>
    ''' Deletion needs three things in turn: the node has no components (else sm9), the device row
    ''' exists (else sm8), and no tblMotionOutlay row references it (else sm10). Only then is the
    ''' user asked to confirm.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        Dim st_exp As Object
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.GetNodeCount(False) = 0 Then
                Dim c As New OleDbConnection(S_Con)
                strKodDevice = trv2.SelectedNode.Tag
                Dim cm As New OleDbCommand("select * from tbldevice where fldkoddevice=? ", c)
                cm.Parameters.AddWithValue("fldkoddevice", Trim(trv2.SelectedNode.Tag))
                If cm.Connection.State = ConnectionState.Closed Then
                    cm.Connection.Open()
                End If

                ' The same command and its single parameter are reused for every statement below.
                ' Only the text changes, and the parameter value is set once more before the
                ' delete.
                If Not cm.ExecuteScalar Is Nothing Then
                    cm.CommandText = "SELECT * FROM tblMotionOutlay WHERE (fldKodDevice =?) "
                    If cm.Connection.State = ConnectionState.Closed Then
                        cm.Connection.Open()
                    End If
                    st_exp = cm.ExecuteScalar
                    If st_exp Is Nothing Then
                        If MsgBox(sm11, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sm2) = MsgBoxResult.Ok Then
                            ' The device row is deleted first, then its goods, service history and
                            ' move history rows. The row counts are not checked, and any statement
                            ' can match zero rows.
                            cm.CommandText = "delete from tbldevice where fldkoddevice=? "
                            cm.Parameters(0).Value = strKodDevice
                            If cm.Connection.State = ConnectionState.Closed Then
                                cm.Connection.Open()
                            End If
                            If cm.ExecuteNonQuery > 0 Then
                            End If

                            cm.CommandText = "DELETE FROM tblMotionOutlay WHERE fldKodDevice =? "
                            If cm.Connection.State = ConnectionState.Closed Then
                                cm.Connection.Open()
                            End If
                            If cm.ExecuteNonQuery = 0 Then
                            End If

                            cm.CommandText = "DELETE FROM tblHistoryService WHERE fldKodDevice=? "
                            If cm.Connection.State = ConnectionState.Closed Then
                                cm.Connection.Open()
                            End If
                            If cm.ExecuteNonQuery = 0 Then
                            End If

                            cm.CommandText = "DELETE FROM tblHistoryMove WHERE fldKodDevice=? "
                            If cm.Connection.State = ConnectionState.Closed Then
                                cm.Connection.Open()
                            End If
                            If cm.ExecuteNonQuery = 0 Then
                            End If

                            trv2.SelectedNode.Remove()
                        End If
                    Else
                        MsgBox(sm10, MsgBoxStyle.Exclamation, sm2)
                    End If

                Else
                    MsgBox(sm8, MsgBoxStyle.Exclamation, sm2)
                End If
                c.Close()

            Else
                MsgBox(sm9, MsgBoxStyle.Exclamation, sm2)
            End If
            trv2.Select()
        End If

    End Sub

    ''' <summary>
    ''' item_move is enabled only when a device has been taken. item_remove is enabled only for
    ''' nodes that sit inside a container.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        If t_drop Is Nothing Then
            item_move.Enabled = False
        Else
            item_move.Enabled = True
        End If
        If Not trv2.SelectedNode Is Nothing Then
            If trv2.SelectedNode.Parent Is Nothing Then
                item_remove.Enabled = False
            Else
                item_remove.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the device row. If its fldHistoryMove flag is True and the user agrees, it opens
    ''' frmAddHistoryMove with strKodDevice set and intTypeMove = 2.
    ''' </summary>
    Private Sub addHistoryPlace(ByVal kodDevice As String, ByVal kodPeople As String)
        Try
            ds8.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try
        da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
        da8.SelectCommand.Parameters.Clear()
        da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", kodDevice)
        da8.Fill(ds8)


        If Not (ds8.Tables(0).Rows.Count < 1) Then
            If ds8.Tables(0).Rows(0)("fldHistoryMove") = True Then
                If MsgBox(sm3, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sm2) = MsgBoxResult.Ok Then
                    strKodDevice = kodDevice
                    intTypeMove = 2
                    Dim frm As New frmAddHistoryMove
                    frm.ShowDialog(Me)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the new place to this device and then, recursively, to every component beneath it. A
    ''' device with two components that each hold one part makes five updateTbl calls.
    ''' </summary>
    Private Sub moveOnPlace(ByVal t As TreeNode, ByVal k As String)
        Dim i As Integer

        updateTbl(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For i = 0 To t.GetNodeCount(False) - 1
                moveOnPlace(t.Nodes(i), k)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The workplace key is set and the employee and depot keys are set to "xxx", so the device
    ''' ends up at exactly one kind of location. Nothing is written when the row is missing or fff
    ''' is False.
    ''' </summary>
    Private Sub updateTbl(ByVal kodDevice As String, ByVal kodPlace As String)

        Try
            ds8.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try
        da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
        da8.SelectCommand.Parameters.Clear()
        da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", kodDevice)
        da8.Fill(ds8)

        If Not (ds8.Tables(0).Rows.Count < 1) Then
            ds8.Tables(0).Rows(0)("fldKodPlace") = kodPlace
            ds8.Tables(0).Rows(0)("fldKodPeople") = "xxx"
            ds8.Tables(0).Rows(0)("fldKodDepot") = "xxx"
            If fff Then
                update_table(ds8, da8, "tblDevice", "fldKodDevice")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recursively moves the device and all of its components to the employee k, one row per node.
    ''' </summary>
    Private Sub moveOnPeople(ByVal t As TreeNode, ByVal k As String)
        Dim i As Integer
        updateTblPeople(t.Tag, k)
        If t.GetNodeCount(False) > 0 Then
            For i = 0 To t.GetNodeCount(False) - 1


                moveOnPeople(t.Nodes(i), k)


            Next
        End If
    End Sub
    ''' <summary>
    ''' The employee key is set and the place and depot keys are cleared to "xxx".
    ''' </summary>
    Private Sub updateTblPeople(ByVal kodDevice As String, ByVal kodPeople As String)

        Try
            ds8.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try
        da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
        da8.SelectCommand.Parameters.Clear()
        da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", kodDevice)
        da8.Fill(ds8)

        If Not (ds8.Tables(0).Rows.Count < 1) Then
            ds8.Tables(0).Rows(0)("fldKodPeople") = kodPeople
            ds8.Tables(0).Rows(0)("fldKodPlace") = "xxx"
            ds8.Tables(0).Rows(0)("fldKodDepot") = "xxx"
            If fff Then
                update_table(ds8, da8, "tblDevice", "fldKodDevice")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Recursively moves the device and all of its components to depot k.
    ''' </summary>
    Private Sub moveOnDepot(ByVal t As TreeNode, ByVal k As String)
        Dim i As Integer

        updateTblDepot(t.Tag, k)

        If t.GetNodeCount(False) > 0 Then
            For i = 0 To t.GetNodeCount(False) - 1
                moveOnDepot(t.Nodes(i), k)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The depot key is set and the place and employee keys are cleared to "xxx".
    ''' </summary>
    Private Sub updateTblDepot(ByVal kodDevice As String, ByVal kodDepot As String)

        Try
            ds8.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try
        da8.SelectCommand.CommandText = "select * from tbldevice where fldkoddevice=? "
        da8.SelectCommand.Parameters.Clear()
        da8.SelectCommand.Parameters.AddWithValue("fldkoddevice", kodDevice)
        da8.Fill(ds8)

        If Not (ds8.Tables(0).Rows.Count < 1) Then
            ds8.Tables(0).Rows(0)("fldKodPeople") = "xxx"
            ds8.Tables(0).Rows(0)("fldKodPlace") = "xxx"
            ds8.Tables(0).Rows(0)("fldKodDepot") = kodDepot
            If fff Then
                update_table(ds8, da8, "tblDevice", "fldKodDevice")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Passes the selected device, or "xxx" with empty_Dev when nothing is selected, together with
    ''' the location keys of the trv1 node, to frmDetailsDevice. If enable_Add comes back True, trv2
    ''' is rebuilt; if only enable_Device is True, the selected node's text is updated from
    ''' strTextDevice.
    ''' </summary>
    Private Sub det()
        If Not trv2.SelectedNode Is Nothing Then
            strKodDevice = trv2.SelectedNode.Tag
            strTextDevice = trv2.SelectedNode.Text
        Else
            strKodDevice = "xxx"
            strTextDevice = empty_Dev
        End If
        Dim t As TreeNodeF
        t = trv1.SelectedNode
        strKodPlace = t.KodPlace
        strKodPeople = t.KodPeople
        strKodDepot = t.KodDepot

        enable_Device = False
        enable_Add = False
        Dim frm As New frmDetailsDevice
        frm.ShowDialog(Me)
        If enable_Add = True Then
            add_device(t.KodPlace, t.KodDepot, t.KodPeople)
        Else
            If enable_Device = True Then
                trv2.SelectedNode.Text = strTextDevice
            End If
        End If
        enable_Device = False
    End Sub

    ''' <summary>
    ''' For an employee node, this looks up the employee's workplace and opens that place's device
    ''' list. A Nothing result and "" compare equal in Visual Basic, so neither opens the dialog.
    ''' </summary>
    Private Sub bPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPlace.Click
        Dim t As TreeNodeF
        t = trv1.SelectedNode
        strKodPeople = t.KodPeople

        Dim c As New OleDbConnection(S_Con)
        Dim cm As New OleDbCommand("select fldkodplace from tblsprpeople where fldkodpeople=? ", c)
        cm.Parameters.AddWithValue("fldkodpeople", strKodPeople)
        If cm.Connection.State = ConnectionState.Closed Then
            cm.Connection.Open()
        End If
        Dim kodPlace As String = cm.ExecuteScalar
        c.Close()
        If kodPlace <> "" Then
            strKodPlace = kodPlace
            Dim dp As New frmDevicePlace
            dp.ShowDialog(Me)
        End If

        trv1.Select()

    End Sub

    ''' <summary>
    ''' For a workplace node, this looks up the linked employee and opens that employee's device
    ''' list when the key is not empty.
    ''' </summary>
    Private Sub bPeople_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPeople.Click
        Dim t As TreeNodeF
        t = trv1.SelectedNode
        strKodPlace = t.KodPlace

        Dim c As New OleDbConnection(S_Con)
        Dim cm As New OleDbCommand("select fldkodpeople from tblsprplace where fldkodplace=? ", c)
        cm.Parameters.AddWithValue("fldkodplace", strKodPlace)
        If cm.Connection.State = ConnectionState.Closed Then
            cm.Connection.Open()
        End If
        Dim kodPeople As String = cm.ExecuteScalar
        c.Close()
        If kodPeople <> "" Then
            strKodPeople = kodPeople
            Dim dp As New frmDevicePeople
            dp.ShowDialog(Me)
        End If

        trv1.Select()

    End Sub
    ''' <summary>
    ''' Attaches or removes trv1's context menu. AfterSelect turns it on and off together with
    ''' trv2's menu.
    ''' </summary>
    Private Sub showContext1(ByVal l As Boolean)
        If l Then
            trv1.ContextMenu = Me.ContextMenu2
        Else
            trv1.ContextMenu = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Programs are looked up by workplace and employee key together. When none exist, the user may
    ''' still open frmShowProgramms to enter new ones.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Not trv1.SelectedNode Is Nothing Then
            Dim t As TreeNodeF
            t = trv1.SelectedNode
            strKodPlace = t.KodPlace
            strKodPeople = t.KodPeople

            Dim c As New OleDbConnection(S_Con)
            Dim cm As New OleDbCommand("select fldKodProg from tblprogramms where fldkodplace=? and fldkodpeople=? ", c)
            cm.Parameters.AddWithValue("fldkodplace", strKodPlace)
            cm.Parameters.AddWithValue("fldkodpeople", strKodPeople)
            If cm.Connection.State = ConnectionState.Closed Then
                cm.Connection.Open()
            End If
            If cm.ExecuteScalar Is Nothing Then
                If MsgBox(sm5, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sm2) = MsgBoxResult.Ok Then
                    Dim frm As New frmShowProgramms
                    frm.ShowDialog(Me)
                    frm.Dispose()
                End If
            Else
                Dim frm As New frmShowProgramms
                frm.ShowDialog(Me)
                frm.Dispose()
            End If
            If c.State = ConnectionState.Open Then
                c.Close()

            End If
        End If

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        If Not trv1.SelectedNode Is Nothing Then

            ' kod_show and type_Move are chosen by which key the node carries: employee 2/3,
            ' workplace 1/3, depot 4/1. Firm, shop and site nodes keep the defaults 1/3 and query
            ' with all three keys set to "xxx".
            kod_show = 1
            type_Move = 3
            Dim t As TreeNodeF
            t = trv1.SelectedNode

            strKodPeople = t.KodPeople
            strKodDevice = "xxx"
            strKodDepot = t.KodDepot
            strKodPlace = t.KodPlace
            If strKodPeople <> "xxx" Then
                kod_show = 2
            End If

            If strKodPlace <> "xxx" Then
                kod_show = 1
            End If

            If strKodDepot <> "xxx" Then
                kod_show = 4
                type_Move = 1

            End If

            Dim c As New OleDbConnection(S_Con)
            Dim cm As New OleDbCommand("select * from tblmotionoutlay where fldkodplace=? and fldkodpeople=? and fldkoddepot=? ", c)
            cm.Parameters.AddWithValue("fldkodplace", strKodPlace)
            cm.Parameters.AddWithValue("fldkodpeople", strKodPeople)
            cm.Parameters.AddWithValue("fldkoddepot", strKodDepot)
            If c.State = ConnectionState.Closed Then
                c.Open()
            End If
            Dim st_exp As Object = cm.ExecuteScalar
            c.Close()
            If st_exp Is Nothing Then
                MsgBox(sm4, MsgBoxStyle.Exclamation, sm2)
            Else
                Dim frm As New frmShow
                frm.ShowDialog(Me)
                kod_show = 0
            End If
        End If
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click


        Dim t As TreeNodeF
        t = trv1.SelectedNode

        strKodPlace = t.KodPlace
        Dim dp As New frmDevicePlace
        dp.ShowDialog(Me)

        trv1.Select()

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click


        Dim t As TreeNodeF
        t = trv1.SelectedNode

        strKodPeople = t.KodPeople
        Dim dp As New frmDevicePeople
        dp.ShowDialog(Me)

        trv1.Select()

    End Sub

    ''' <summary>
    ''' strWhere restricts frmArrival to devices of this depot while the dialog is open, and it is
    ''' reset to an empty string afterwards.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        Dim t As TreeNodeF
        t = trv1.SelectedNode
        strKodDepot = t.KodDepot
        strWhere = " tbldevice.fldkoddepot='" + strKodDepot + "' "
        Dim dp As New frmArrival
        dp.ShowDialog(Me)

        trv1.Select()
        strWhere = ""

    End Sub

    ''' <summary>
    ''' The tree is hidden during ExpandAll and shown again afterwards, so the nodes change while
    ''' the tree is not visible. Button2 does the same for CollapseAll.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        trv1.Hide()
        trv1.ExpandAll()
        trv1.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        trv1.Hide()
        trv1.CollapseAll()
        trv1.Show()
    End Sub

#Region " Code new tree "
    ''' <summary>
    ''' A tree node that carries the keys of its location path. Each level fills only the keys up to
    ''' its own kind, and the rest keep "xxx". A depot node sets only KodDepot.
    ''' </summary>
    Public Class TreeNodeF
        Inherits System.Windows.Forms.TreeNode
        Public KodFirm As String = "xxx"
        Public KodShop As String = "xxx"
        Public KodSite As String = "xxx"
        Public KodPlace As String = "xxx"
        Public KodPeople As String = "xxx"
        Public KodDepot As String = "xxx"
    End Class

#End Region
    ''' <summary>
    ''' These are the default display texts. init_comp replaces all of them when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Наименование"
    Dim s2 As String = "Характеристика"
    Dim s3 As String = "Сетевое имя"
    Dim s4 As String = "Адрес"
    Dim s5 As String = "Примечание"
    Dim s6 As String = "Таб.номер"
    Dim s7 As String = "Телефон"
    Dim s8 As String = "ФИО"
    Dim s9 As String = "Должность"
    Dim s10 As String = "Сотрудник"
    Dim s_snn As String = " сер.№ "
    Dim s_inn As String = " инв.№ "
    Dim sm1 As String = "Устройство в составе контейнера," & Chr(13) & "и не может быть перемещено."
    Dim sm2 As String = "Внимание ..."
    Dim sm3 As String = "Вы хотите сохранить историю перемещения?"
    Dim sm4 As String = "Товары не найдены."
    Dim sm5 As String = "Программы не найдены." & Chr(13) & "Будете заводить новые?"
    Dim sm6 As String = "История сервисного обслуживания не заведена." & Chr(13) & "Будете заводить новую?"
    Dim sm7 As String = "История перемещений не заведена."
    Dim sm8 As String = "Запись не найдена."
    Dim sm9 As String = "Есть комплектующие, удалите сначала их."
    Dim sm10 As String = "У устройства есть товары, удалите сначала их." & Chr(13) & "Устройство не может быть удалено."
    Dim sm11 As String = "Устройство будет удалено. Вы уверены? "

End Class
