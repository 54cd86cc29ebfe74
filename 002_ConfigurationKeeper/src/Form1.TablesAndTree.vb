Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Feeds one parsed name/value pair into the current row. A line named n starts a new device,
    ''' so the row gathered so far is written out first. add_item picks the target table from
    ''' Name_Section.
    ''' </summary>
    Private Sub dev(ByVal vend As String, ByVal n As String)
        Select Case Name_Par
            Case n 'добавляем по имени класса ID-параметр
                ' k_NameOld equals k_Name only before the first device of a section, so nothing is
                ' flushed then. The flush must come before s_z is overwritten, because add_t reads
                ' s_z and t_z.
                If k_NameOld <> k_Name Then 'если есть, то записываем имя устройства 
                    add_item(s_Item, l_proc) 'идентификатор
                    k_NameOld = k_Name 'запоминаем текущее имя
                End If
                s_z = Value_Par 'подставляем первый параметр
                ' After the first flush k_Name is 1, which makes add_t create the section's top
                ' tree node. Later flushes see 2, 3 and so on and only add children.
                k_Name = k_Name + 1 'увеличиваем счетчик строки
            Case vend
                t_z = Value_Par 'подставляем второй параметр
            Case "State" 'проверяем на включенность в систему
        End Select
    End Sub

    ''' <summary>
    ''' Splits a line at the first occurrence of add_S in upper case. The search is case-sensitive,
    ''' so s must carry the separator exactly so. Name_Par keeps any spaces before the separator and
    ''' must then match a Case label literally, while Value_Par is trimmed. With separator "=",
    ''' "SIZE= 512 " gives "SIZE" and "512".
    ''' </summary>
    Private Sub set_par1(ByVal s As String)
        Dim ss As Integer = s.IndexOf(add_S.ToUpper)
        If ss >= 0 Then
            Name_Par = s.Substring(0, ss)
            Value_Par = s.Substring(ss + (add_S.Length)).Trim
        Else
            Name_Par = ""
            Value_Par = ""
        End If
    End Sub

    ''' <summary>
    ''' Image indexes 0 to 3 set in add_item follow the order of the four Images.Add calls below.
    ''' </summary>
    Private Sub init_LDrive() 'инициализируем таблицу
        iml1 = New ImageList 'для изображений
        l_Log.SmallImageList = iml1 'в компоненте l_logical_drive
        l_Log.View = View.Details 'ставим свойство в виде подробно
        l_Log.Columns.Add(s_l1, 50, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l2, 140, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l3, 70, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l4, 70, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l5, 60, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l6, 90, HorizontalAlignment.Center)
        l_Log.Columns.Add(s_l7, 80, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l8, 110, HorizontalAlignment.Left)
        l_Log.Columns.Add(s_l9, 50, HorizontalAlignment.Center)
        iml1.Images.Add(p_L1.Image) 'добавляем изображение
        iml1.Images.Add(p_L2.Image)
        iml1.Images.Add(p_L3.Image)
        iml1.Images.Add(p_L4.Image)
    End Sub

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

    ''' <summary>
    ''' Routes the finished row by Name_Section. It must run after every field of the row is set,
    ''' and it always leaves s_Item, s_z and t_z empty for the next row.
    ''' </summary>
    Private Sub add_item(ByVal s() As String, ByVal lv As ListView) 'добавляем в таблицу строку
        Select Case Name_Section 'распределяем в зависимости от типа таблицы
            Case "LogicalDisk"
                ' Field 2 holds the drive type code. Only codes other than 2, 4 and 5 count toward
                ' the disk totals shown by add_gener.
                Select Case s_Item(2) 'в зависимости от типа устройства подставляем индекс картинки
                    Case "2" 'если дисковод FDD
                        Ind_Image = 0 'индекс картинки в коллекции
                    Case "5"
                        Ind_Image = 2 'индекс картинки в коллекции
                    Case "4"
                        Ind_Image = 3
                    Case Else 'если объем заполняем на диске и заполняем свободный
                        Ind_Image = 1 'индекс картинки в коллекции 
                        ' Fields 4 and 5 are the total and free size of that drive.
                        t_hdd = t_hdd + (s_Item(4)) 'заполняем объем на диске
                        free_hdd = free_hdd + (s_Item(5))
                End Select
                itm = New ListViewItem(s_Item, Ind_Image) 'наобор заполняем строку и индекс картинки
                itm.Tag = ""
                l_Log.Items.Add(itm) 'добавляем в таблицу строку

            Case "PhysicalMemory" 'оперативная память
                itm = New ListViewItem(s_Item) 'наобор заполняем строку без индекса картинки
                itm.Tag = ""
                l_mem.Items.Add(itm) 'добавляем в таблицу строку

            Case "DiskDrive"
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_Drive.Items.Add(itm) 'добавляем в таблицу строку
                add_t(s_l104, 4) 'добаляем нода в трэе

            Case "Printer" 'принтер
                ' The icon comes from fields 1, 4 and 5. With field 1 True the index is 5, 4 or 2,
                ' otherwise 1, 3 or 0, and field 4 is checked before field 5. The indexes follow
                ' the six images loaded in init_prin.
                Ind_Image = 0 'индекс картинки в коллекции
                If s_Item(1).Trim = "True" Then
                    If s_Item(4).Trim = "True" Then
                        Ind_Image = 5
                    ElseIf s_Item(5).Trim = "True" Then 'проверяем по параметрам включенности
                        Ind_Image = 4
                    Else
                        Ind_Image = 2
                    End If
                ElseIf s_Item(4).Trim = "True" Then
                    Ind_Image = 1 'по умолчанию
                ElseIf s_Item(5).Trim = "True" Then
                    Ind_Image = 3 'по умолчанию        
                Else
                    Ind_Image = 0
                End If
                itm = New ListViewItem(s_Item, Ind_Image) 'наобор заполняем строку и индекс картинки
                itm.Tag = ""
                l_prin.Items.Add(itm) 'добавляем в таблицу строку

            Case "Share" 'расшаренные диски
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_share.Items.Add(itm) 'добавляем в таблицу строку

            Case "MappedLogicalDisk" 'подключённые диски
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_mapp.Items.Add(itm) 'добавляем в таблицу строку

            Case "Product" 'установленные программы
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_prod.Items.Add(itm) 'добавляем в таблицу строку

            Case "LogicalProgramGroup" 'ярлыки
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_prog.Items.Add(itm) 'добавляем в таблицу строку
            Case "StartupCommand" 'автозагрузка
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_star.Items.Add(itm) 'добавляем в таблицу строку
            Case "Process"
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_proc.Items.Add(itm) 'добавляем в таблицу строку
            ' These device classes only add tree nodes. The number is the image index in iml4, and
            ' index 14 is shared by several classes.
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
                itm = New ListViewItem(s_Item, 0) 'наобор заполняем строку с индексом картинки
                itm.Tag = ""
                l_patch.Items.Add(itm) 'добавляем в таблицу строку
        End Select
        ' s_Item must have at least 21 elements, or Array.Clear throws.
        Array.Clear(s_Item, 0, 21)
        s_z = ""
        t_z = ""
    End Sub

    ''' <summary>
    ''' Tree nodes go under node, which is kept between calls. Only the first flush of a section
    ''' replaces it, so every later device lands under that section's heading. s_z becomes the node
    ''' text and t_z its tag.
    ''' </summary>
    Private Sub add_t(ByVal s As String, ByVal i As Integer)
        If k_Name = 1 Then 'добавляем нод если только один параметр
            node = New TreeNode(s, i, i) 'заполняем нод
            trv1.Nodes.Add(node) 'добавляем нод в дерево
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
    ''' Writes the last pending row of a section, which dev never flushes itself, then resets the
    ''' counters so the next section's first device creates a new top node. The reset must follow
    ''' add_item, because add_t reads k_Name.
    ''' </summary>
    Private Sub prov()
        add_item(s_Item, l_Log)
        k_NameOld = 0
        k_Name = 0
        Array.Clear(s_Item, 0, 21)
        s_z = ""
        t_z = ""
    End Sub

    Private Sub init_drive() 'инициализируем таблицу
        iml2 = New ImageList 'для изображений
        l_Drive.SmallImageList = iml2 'в компоненте l_logical_drive
        l_Drive.View = View.Details 'ставим свойство в виде подробно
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
        iml2.Images.Add(p_dr.Image) 'добавляем изображение
    End Sub

    Private Sub init_prin()
        iml3 = New ImageList 'для изображений
        l_prin.SmallImageList = iml3 'в компоненте l_printer
        l_prin.View = View.Details 'ставим свойство в виде подробно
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
        iml3.Images.Add(p_p1.Image) 'добавляем изображение
        iml3.Images.Add(p_p2.Image) 'добавляем изображение
        iml3.Images.Add(p_p3.Image) 'добавляем изображение
        iml3.Images.Add(p_p4.Image) 'добавляем изображение
        iml3.Images.Add(p_p5.Image) 'добавляем изображение
        iml3.Images.Add(p_p7.Image)
    End Sub

    Private Sub init_share()
        l_share.View = View.Details 'ставим свойство в виде подробно
        l_share.Columns.Add(s_l40, 170, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l41, 230, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l42, 200, HorizontalAlignment.Left)
        l_share.Columns.Add(s_l43, 90, HorizontalAlignment.Center)
        l_share.Columns.Add(s_l44, 50, HorizontalAlignment.Center)
    End Sub

    Private Sub init_mapp()
        l_mapp.View = View.Details 'ставим свойство в виде подробно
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

    Private Sub init_prod()
        l_prod.View = View.Details 'ставим свойство в виде подробно
        l_prod.Columns.Add(s_l54, 280, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l55, 110, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l56, 180, HorizontalAlignment.Left)
        l_prod.Columns.Add(s_l57, 80, HorizontalAlignment.Center)
    End Sub

    Private Sub init_prog()
        l_prog.View = View.Details 'ставим свойство в виде подробно
        l_prog.Columns.Add(s_l58, 430, HorizontalAlignment.Left)
        l_prog.Columns.Add(s_l59, 110, HorizontalAlignment.Left)
        l_prog.Columns.Add(s_l60, 150, HorizontalAlignment.Left)
    End Sub

    Private Sub init_startup()
        l_star.View = View.Details 'ставим свойство в виде подробно
        ' Headers are added as s_l63, s_l62, s_l61, so they head fields 0, 1 and 2 in that order.
        l_star.Columns.Add(s_l63, 370, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l62, 320, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l61, 150, HorizontalAlignment.Left)
        l_star.Columns.Add(s_l64, 150, HorizontalAlignment.Left)
    End Sub

    Private Sub init_proc()
        l_proc.View = View.Details 'ставим свойство в виде подробно
        l_proc.Columns.Add(s_l65, 170, HorizontalAlignment.Left)
        l_proc.Columns.Add(s_l66, 390, HorizontalAlignment.Left)
        l_proc.Columns.Add(s_l67, 100, HorizontalAlignment.Center)
    End Sub

    Private Sub init_patch()
        l_patch.View = View.Details 'ставим свойство в виде подробно
        l_patch.Columns.Add(s_l10112, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10113, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10114, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10115, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10116, 120, HorizontalAlignment.Left)
        l_patch.Columns.Add(s_l10117, 120, HorizontalAlignment.Left)
    End Sub

    ''' <summary>
    ''' The images are added in index order 0 to 15 to match the numbers passed to add_t.
    ''' </summary>
    Private Sub init_trv()
        iml4 = New ImageList 'для изображений
        trv1.ImageList = iml4 'в компоненте l_logical_drive
        iml4.Images.Add(p0.Image) 'добавляем изображение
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

    ''' <summary>
    ''' Copies values already shown on other pages. The disk totals include only LogicalDisk rows
    ''' added before this call.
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
        g_t_hdd.Text = t_hdd
        g_free_hdd.Text = free_hdd
        g_v_name.Text = v_name.Text
        g_vram.Text = v_Ram.Text
    End Sub
End Class
