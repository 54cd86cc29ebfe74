' Sets up the columns and image lists of the form's list views and device tree, and routes parsed
' name/value records into them. set_par1 splits a string into Name_Par and Value_Par, dev keeps
' device names and values in s_z and t_z, and add_item places the record into the list or tree
' chosen by Name_Section. Records are flushed one step late: dev flushes the previous record when
' the next name arrives, and prov flushes the last one and resets the counters at the end of a
' section. The k_Name counter tells add_t whether to open a new category node or append to the
' current one. The image indices picked in add_item and add_t depend on the image order set in the
' init routines, and the disk totals summed in add_item feed add_gener.
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Partial Public Class frmShowCfk
    Inherits parent

#Region "form load"

#Region "other"
    ''' <summary>
    ''' Handles one parsed line of a device section: n is the key that starts a new device (its
    ''' value becomes the node text) and vend is the key whose value becomes the node tag. It must
    ''' run after set_par1 has filled Name_Par and Value_Par.
    ''' </summary>
    Private Sub dev(ByVal vend As String, ByVal n As String)
        ' Cases are tried in order, so if n and vend are the same key only the first branch runs,
        ' and "State" is only ignored when neither n nor vend equals it.
        Select Case Name_Par
            Case n
                ' Trace: on the first n, k_NameOld and k_Name are both 0, so nothing is flushed
                ' and k_Name becomes 1. On the second n, 0 differs from 1, so the first device is
                ' flushed by add_item (add_t sees k_Name 1 and opens the category node), and
                ' k_NameOld becomes 1. add_item picks its target from Name_Section, not from the
                ' list passed in.
                If k_NameOld <> k_Name Then
                    add_item(s_Item, l_proc)
                    k_NameOld = k_Name
                End If
                ' Set only after the flush, because add_item clears s_z and t_z; doing it earlier
                ' would flush the new name with the old tag and then wipe it.
                s_z = Value_Par
                k_Name += 1
            Case vend
                t_z = Value_Par
            ' A "State" line is matched and dropped so it cannot reach any other handling.
            Case "State"
        End Select
    End Sub
#End Region
#Region "global (start)"
    ''' <summary>
    ''' Splits s at the first occurrence of the separator: the text before it becomes Name_Par (not
    ''' trimmed) and the trimmed text after it becomes Value_Par. For example, a separator found at
    ''' index 4 gives Name_Par the characters 0 to 3.
    ''' </summary>
    Private Sub set_par1(ByVal s As String)
        Dim i As Integer
        ' The separator is looked for in its upper-case form, and IndexOf is case-sensitive here,
        ' so s must contain it in upper case to be split.
        i = s.IndexOf(add_S.ToUpper)
        If i >= 0 Then
            Name_Par = s.Substring(0, i)
            Value_Par = s.Substring(i + add_S.Length).Trim
        Else
            ' With no separator, both are cleared instead of keeping the previous line's values.
            Name_Par = ""
            Value_Par = ""
        End If
    End Sub
#End Region
#Region "inform logical disk"
    ''' <summary>
    ''' Builds the logical disk list with nine columns and an image list whose order matters.
    ''' add_item uses indices 0 to 3 from it.
    ''' </summary>
    Private Sub init_LDrive()
        iml1 = New ImageList
        l_Log.SmallImageList = iml1

        l_Log.View = View.Details
        l_Log.Columns.Add(s_l1, 50, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l2, 140, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l3, 70, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l4, 70, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l5, 60, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l6, 90, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l7, 80, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l8, 110, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l9, 50, HorizontalAlignment.Center)
        ' Image positions 0, 1, 2, 3 here are the Ind_Image values chosen in the "LogicalDisk"
        ' branch of add_item.
        iml1.Images.Add(p_L1.Image)
        iml1.Images.Add(p_L2.Image)
        iml1.Images.Add(p_L3.Image)
        iml1.Images.Add(p_L4.Image)
    End Sub

#End Region
#Region "inform physical memory"
    Private Sub init_mem()
        l_mem.View = View.Details
        l_mem.Columns.Add(s_l10, 90, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l11, 80, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l12, 80, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l13, 60, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l14, 80, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l15, 80, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l16, 80, HorizontalAlignment.Center)
        l_mem.Columns.Add(s_l17, 140, HorizontalAlignment.Left)
    End Sub
#End Region

#Region "Common Functions"
    'add Items to listviews
    'parametres are String array(the information) and ListView
    Private Sub add_item(ByVal s() As String, ByVal lv As ListView)
        ' Name_Section decides the target, and s_Item is always read from the field, not from the
        ' s argument. Sections not listed only get the clearing at the end.
        Select Case Name_Section
            Case "LogicalDisk"
                ' Field 2 of a disk row selects its icon. Codes "2", "5" and "4" map to images 0,
                ' 2 and 3.
                Select Case s_Item(2)
                    Case "2"
                        Ind_Image = 0
                    Case "5"
                        Ind_Image = 2
                    Case "4"
                        Ind_Image = 3
                    ' Every other code gets image 1 and is the only kind counted into the disk
                    ' totals shown by add_gener.
                    Case Else
                        Ind_Image = 1
                        ' CDbl throws on an empty or non-numeric size field, and nothing here
                        ' catches it, so such a row stops the whole call before it is added.
                        t_hdd += CDbl(s_Item(4))
                        free_hdd += CDbl(s_Item(5))
                End Select
                itm = New ListViewItem(s_Item, Ind_Image)
                itm.Tag = ""
                l_Log.Items.Add(itm)


            Case "PhysicalMemory"
                itm = New ListViewItem(s_Item)
                itm.Tag = ""
                l_mem.Items.Add(itm)
            Case "DiskDrive"

                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_Drive.Items.Add(itm)
                ' Disk drives appear twice: as a list row and as a child of the tree category
                ' using image 4.
                add_t(s_l104, 4)

            Case "Printer"
                Ind_Image = 0
                ' Fields cleared by Array.Clear are Nothing, so .Trim on a missing field throws.
                ' The catch then leaves Ind_Image at 0 and the printer is still added.
                Try
                    ' Flags 1, 4 and 5 pick one of six images. With flag 1 "True": flag 4 gives 5,
                    ' else flag 5 gives 4, else 2. With flag 1 not "True": flag 4 gives 1, flag 5
                    ' gives 3, else 0. Flag 4 wins over flag 5.
                    If (s_Item(1).Trim = "True") Then
                        If s_Item(4).Trim = "True" Then
                            Ind_Image = 5
                        Else
                            If s_Item(5).Trim = "True" Then
                                Ind_Image = 4
                            Else
                                Ind_Image = 2
                            End If
                        End If
                    Else
                        If s_Item(4).Trim = "True" Then
                            Ind_Image = 1
                        Else
                            If s_Item(5).Trim = "True" Then
                                Ind_Image = 3
                            Else
                                Ind_Image = 0
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
                itm = New ListViewItem(s_Item, Ind_Image)
                itm.Tag = ""
                l_prin.Items.Add(itm)
            Case "Share"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_share.Items.Add(itm)
            Case "MappedLogicalDisk"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_mapp.Items.Add(itm)
            Case "Product"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_prod.Items.Add(itm)
            Case "LogicalProgramGroup"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_prog.Items.Add(itm)
            Case "StartupCommand"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_star.Items.Add(itm)
            Case "Process"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_proc.Items.Add(itm)
            ' Device sections go only to the tree. Each passes its category caption and an index
            ' into the tree image list built by init_trv, which holds indices 0 to 15.
            Case "Device_CDROM"
                add_t(s_l100, 0)
            Case "Device_IDE"
                add_t(s_l101, 1)
            Case "VideoController"
                add_t(s_l102, 2)
            Case "Device_Floppy"
                add_t(s_l103, 3)
            Case "SoundDevice"
                add_t(s_l105, 5)
            Case "Keyboard"
                add_t(s_l106, 6)
            Case "Device_Computer"
                add_t(s_l107, 7)
            Case "Device_FloppyController"
                add_t(s_l108, 8)
            Case "Device_USB"
                add_t(s_l109, 9)
            Case "DesktopMonitor"
                add_t(s_l1010, 10)
            Case "PointingDevice"
                add_t(s_l1011, 11)
            Case "Device_COM"
                add_t(s_l1012, 12)
            Case "Processor"
                add_t(s_l1013, 13)
            Case "NetworkAdapterConfiguration"
                add_t(s_l1014, 14)
            Case "Device_System"
                add_t(s_l1015, 15)
            ' Modem, PCMCIA, Flash, RAID, IR and "Device_Strimmer" reuse image 14 with network
            ' adapters, but each gets its own caption.
            Case "Device_Modem"
                add_t(s_l1016, 14)
            Case "Device_PCMCIA"
                add_t(s_l1017, 14)
            Case "Device_Flash"
                add_t(s_l1018, 14)
            Case "Device_RAID"
                add_t(s_l1019, 14)
            Case "Device_IR"
                add_t(s_l10110, 14)
            Case "Device_Strimmer"
                add_t(s_l10111, 14)
            Case "Patch"
                itm = New ListViewItem(s_Item, 0)
                itm.Tag = ""
                l_patch.Items.Add(itm)
        End Select
        ' Resets the first 21 fields so the next record starts empty. s_Item must hold at least 21
        ' elements or Array.Clear throws.
        Array.Clear(s_Item, 0, 21)
        s_z = ""
        t_z = ""
    End Sub
    ''' <summary>
    ''' Adds the device held in s_z and t_z to the tree. It opens a new top-level node captioned s
    ''' only when k_Name is 1, and otherwise appends to the node kept in the node field from that
    ''' earlier call.
    ''' </summary>
    Private Sub add_t(ByVal s As String, ByVal i As Integer)
        ' Example: three devices in one section are flushed with k_Name 1, 2 and 3, producing one
        ' category node with three children. A flush with any other value depends on node already
        ' pointing at this section's category.
        If k_Name = 1 Then
            node = New TreeNode(s, i, i)
            trv1.Nodes.Add(node)
            n1 = New TreeNode(s_z, i, i)
            n1.Tag = t_z
            node.Nodes.Add(n1)
        Else
            n1 = New TreeNode(s_z, i, i)
            n1.Tag = t_z
            node.Nodes.Add(n1)
        End If
    End Sub
    ''' <summary>
    ''' Ends a section by flushing the record still held, then zeroing both counters so the next
    ''' section's first dev call starts a new category. It must be called once per section after the
    ''' last line.
    ''' </summary>
    Private Sub prov()
        add_item(s_Item, l_Log)
        k_NameOld = 0
        k_Name = 0
        Array.Clear(s_Item, 0, 21)
        s_z = ""
        t_z = ""
    End Sub

#End Region

#Region "information drive"
    ''' <summary>
    ''' Ten columns, and a single image at index 0 that the "DiskDrive" branch of add_item assigns
    ''' to every row.
    ''' </summary>
    Private Sub init_drive()
        iml2 = New ImageList
        l_Drive.SmallImageList = iml2
        l_Drive.View = View.Details
        l_Drive.Columns.Add(s_l18, 160, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l19, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l20, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l21, 140, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l22, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l23, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l24, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l25, 80, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l26, 140, HorizontalAlignment.Center)
        l_Drive.Columns.Add(s_l27, 50, HorizontalAlignment.Center)

        iml2.Images.Add(p_dr.Image)
    End Sub
#End Region

#Region "information printer"
    ''' <summary>
    ''' The six images fill indices 0 to 5 in this order, which is exactly the range chosen by the
    ''' printer flag logic in add_item. Reordering them changes which state shows which icon.
    ''' </summary>
    Private Sub init_prin()
        iml3 = New ImageList
        l_prin.SmallImageList = iml3
        l_prin.View = View.Details
        l_prin.Columns.Add(s_l28, 210, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l29, 70, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l30, 60, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l31, 120, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l32, 80, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l33, 80, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l34, 100, HorizontalAlignment.Left)
        l_prin.Columns.Add(s_l35, 110, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l36, 110, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l37, 90, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l38, 90, HorizontalAlignment.Center)
        l_prin.Columns.Add(s_l39, 90, HorizontalAlignment.Center)
        iml3.Images.Add(p_p1.Image)
        iml3.Images.Add(p_p2.Image)
        iml3.Images.Add(p_p3.Image)
        iml3.Images.Add(p_p4.Image)
        iml3.Images.Add(p_p5.Image)
        iml3.Images.Add(p_p7.Image)

    End Sub

#End Region

#Region "inform network"

#Region "inform network share"
    ''' <summary>
    ''' Five columns. add_item adds share rows with image index 0.
    ''' </summary>
    Private Sub init_share()
        l_share.View = View.Details
        l_share.Columns.Add(s_l40, 170, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l41, 230, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l42, 200, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l43, 90, HorizontalAlignment.Center)
        l_share.Columns.Add(s_l44, 50, HorizontalAlignment.Center)
    End Sub
#End Region

#Region "inform network manevering"
    ''' <summary>
    ''' Nine columns for mapped drives. Rows are added in add_item with image index 0.
    ''' </summary>
    Private Sub init_mapp()
        l_mapp.View = View.Details
        l_mapp.Columns.Add(s_l45, 60, HorizontalAlignment.Left)
        l_mapp.Columns.Add(s_l46, 100, HorizontalAlignment.Left)
        l_mapp.Columns.Add(s_l47, 70, HorizontalAlignment.Left)
        l_mapp.Columns.Add(s_l48, 70, HorizontalAlignment.Center)
        l_mapp.Columns.Add(s_l49, 70, HorizontalAlignment.Center)
        l_mapp.Columns.Add(s_l50, 70, HorizontalAlignment.Center)
        l_mapp.Columns.Add(s_l51, 80, HorizontalAlignment.Left)
        l_mapp.Columns.Add(s_l52, 110, HorizontalAlignment.Left)
        l_mapp.Columns.Add(s_l53, 50, HorizontalAlignment.Center)
    End Sub
#End Region

#End Region

#Region "information product"

    ''' <summary>
    ''' Rows added in add_item take image 0 from iml1Prod, which this routine only attaches and does
    ''' not fill.
    ''' </summary>
    Private Sub init_prod()
        l_prod.View = View.Details
        l_prod.SmallImageList = iml1Prod

        l_prod.Columns.Add(s_l54, 280, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l55, 110, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l56, 180, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l57, 80, HorizontalAlignment.Center)
    End Sub

#End Region
#Region "Information Program Group"
    Private Sub init_prog()
        l_prog.View = View.Details
        l_prog.Columns.Add(s_l58, 430, HorizontalAlignment.Left)
        l_prog.Columns.Add(s_l59, 110, HorizontalAlignment.Left)
        l_prog.Columns.Add(s_l60, 150, HorizontalAlignment.Left)
    End Sub
#End Region

#Region "information program run avtomatik"
    ''' <summary>
    ''' Columns are added in the order s_l63, s_l62, s_l61, s_l64, so s_Item fields for startup rows
    ''' line up with that order.
    ''' </summary>
    Private Sub init_startup()
        l_star.View = View.Details
        l_star.Columns.Add(s_l63, 370, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l62, 320, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l61, 150, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l64, 150, HorizontalAlignment.Left)

    End Sub
#End Region

#Region "information process"
    Private Sub init_proc()
        l_proc.View = View.Details
        l_proc.Columns.Add(s_l65, 170, HorizontalAlignment.Left)
        l_proc.Columns.Add(s_l66, 390, HorizontalAlignment.Left)
        l_proc.Columns.Add(s_l67, 100, HorizontalAlignment.Center)
    End Sub
#End Region
#Region "information hot fixes update"
    ''' <summary>
    ''' Six equal-width columns. Rows come from the "Patch" branch of add_item.
    ''' </summary>
    Private Sub init_patch()
        l_patch.View = View.Details
        l_patch.Columns.Add(s_l10112, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10113, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10114, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10115, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10116, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10117, 120, HorizontalAlignment.Left)
    End Sub
#End Region

#Region "trv config"
    ''' <summary>
    ''' Builds the 16 tree images in index order 0 to 15. Every index passed to add_t refers to a
    ''' position here.
    ''' </summary>
    Private Sub init_trv()
        iml4 = New ImageList
        trv1.ImageList = iml4
        iml4.Images.Add(p0.Image)
        iml4.Images.Add(p1.Image)
        iml4.Images.Add(p2.Image)
        iml4.Images.Add(p3.Image)
        iml4.Images.Add(p4.Image)
        iml4.Images.Add(p5.Image)
        iml4.Images.Add(p6.Image)
        iml4.Images.Add(p7.Image)
        iml4.Images.Add(p8.Image)
        iml4.Images.Add(p9.Image)
        iml4.Images.Add(p10.Image)
        iml4.Images.Add(p11.Image)
        iml4.Images.Add(p12.Image)
        iml4.Images.Add(p13.Image)
        iml4.Images.Add(p14.Image)
        iml4.Images.Add(p15.Image)
    End Sub

#End Region

#Region "add general information"
    ''' <summary>
    ''' Copies values already placed in the detail labels into the general summary.
    ''' </summary>
    Private Sub add_gener()

        g_name.Text = t_name.Text
        g_user.Text = t_user.Text
        g_domain.Text = t_domain.Text

        g_manufacturer.Text = t_Manufacturer.Text
        g_model.Text = t_Model.Text
        g_mem.Text = g_mint

        g_manuf.Text = b_manuf.Text
        g_product.Text = b_product.Text
        g_biname.Text = bi_Name.Text

        g_cap.Text = w_cap.Text
        g_ver.Text = w_ver.Text
        g_virtmem.Text = w_virtmem.Text

        g_ip.Text = n_ip.Text
        g_mac.Text = n_mac.Text

        g_version.Text = Version
        g_date.Text = d_S
        g_time.Text = t_S

        g_prname.Text = pr_name.Text
        g_clCur.Text = pr_clCur.Text
        g_c.Text = pr_c.Text
        ' The totals were accumulated by add_item from disk rows, so this must run after the
        ' logical disk section is loaded or it shows partial sums. The Double is converted
        ' implicitly to text.
        g_t_hdd.Text = t_hdd
        g_free_hdd.Text = free_hdd
        g_v_name.Text = v_name.Text
        g_vram.Text = v_Ram.Text

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' The change history dialog opens only when n_Comp is not empty. Using disposes it once the
    ''' modal dialog closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If n_Comp <> "" Then
            Using sh As New frmShowChanges
                sh.ShowDialog(Me)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Each list's header click installs a new comparer for the clicked column. Assigning
    ''' ListViewItemSorter makes the ListView re-sort at once, and the same pattern repeats for
    ''' every list below.
    ''' </summary>
    Private Sub l_mem_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_mem.ColumnClick
        l_mem.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_Drive_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_Drive.ColumnClick
        l_Drive.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)

    End Sub

    Private Sub l_Log_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_Log.ColumnClick
        l_Log.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_Prin_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_prin.ColumnClick
        l_prin.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)

    End Sub

    Private Sub l_patch_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_patch.ColumnClick
        l_patch.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_prod_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_prod.ColumnClick
        l_prod.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_prog_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_prog.ColumnClick
        l_prog.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_start_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_star.ColumnClick
        l_star.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_proc_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_proc.ColumnClick
        l_proc.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_share_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_share.ColumnClick
        l_share.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    Private Sub l_mapp_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles l_mapp.ColumnClick
        l_mapp.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

End Class
