' Prepares the computer-detail form and loads its data from a per-computer text file. init_comp
' may switch the captions to Russian, runs the list initializers, fills a_S with the section names
' the file may contain, builds the file path and then hands control to check_File. check_File
' checks the header against ProgID and pulls Version, d_S and t_S out of the next lines through
' set_par. It then feeds each non-blank line first to section, which tracks the current section in
' begin_section and Name_Section, and then to fill. prov is called whenever section sees a header,
' and once more after the last line.
Imports System.IO

Partial Public Class frmShowCfk
    Inherits parent

    Private Sub init_comp()
        iml1Prod.Images.Add(pctApp.Image)

        ' Only when Lang is "3" are the designer captions replaced with the Russian texts below;
        ' with any other value they stay as designed.
        If Lang = "3" Then

            TabPage1.Text = "Компьютер"
            Label106.Text = "Имя компьютера"
            Label105.Text = "Пользователь"
            Label104.Text = "Домен"
            Label122.Text = "Версия"
            Label107.Text = "Дата"
            Label110.Text = "Время"
            Label103.Text = "Производитель"
            Label102.Text = "Модель"
            Label117.Text = "Физическая память, Мб"
            Label119.Text = "IP адресс"
            Label118.Text = "MAC адрес"
            Label109.Text = "Продукт"
            Label108.Text = "Произв. мат. платы"
            Label111.Text = "BIOS"
            Label124.Text = "Процессор"
            Label126.Text = "Частота процессора, МГц"
            Label127.Text = "Кол-во"
            Label113.Text = "Windows"
            Label116.Text = "Своб. вирт. память, Кб"
            Label129.Text = "Обьём дисков, Мб"
            Label115.Text = "Версия"
            Label128.Text = "Свободно, Мб"
            Label130.Text = "Видеоконтроллер"
            Label132.Text = "Видеопамять, Мб"

            TabPage11.Text = "Сведения о системе"
            TabPage13.Text = "Материнская плата"
            Label18.Text = "Имя компьютера"
            Label19.Text = "Имя пользователя"
            Label21.Text = "Производитель"
            Label23.Text = "Описание"
            Label25.Text = "Физическая память, Мб"
            Label26.Text = "Статус"
            Label20.Text = "Домен"
            Label22.Text = "Модель"
            Label24.Text = "Тип системы"
            Label30.Text = "Имя мат. платы"
            Label31.Text = "Модель"
            Label32.Text = "Серийный номер"
            Label29.Text = "Производитель"
            Label28.Text = "Продукт"
            Label33.Text = "Версия"
            Label40.Text = "BIOS"
            Label39.Text = "Производитель"
            Label36.Text = "Серийный номер"
            Label35.Text = "Версия"
            Label38.Text = "Дата"
            Label37.Text = "SMBIOS"
            Label41.Text = "Статус"

            TabPage12.Text = "Процессор, память"
            Label2.Text = "Процессор"
            Label4.Text = "Описание"
            Label5.Text = "Текущая частота, МГц"
            Label7.Text = "Производитель"
            Label6.Text = "Максим. частота, МГц"
            Label3.Text = "Кол-во"
            Label8.Text = "Внешняя частота, МГц"
            Label9.Text = "Сокет"
            Label12.Text = "Идентификатор"
            Label14.Text = "Напряжение"
            Label1.Text = "Кэш L2"
            Label15.Text = "Тип"
            Label10.Text = "Шина адр."
            Label11.Text = "Шина дан."
            Label13.Text = "Версия"
            Label16.Text = "Статус"
            Label112.Text = "Конфигурация памяти"

            TabPage2.Text = "Логические диски"
            Label27.Text = "Жёсткие диски"
            Label17.Text = "Логические диски"

            TabPage3.Text = "Принтеры"

            TabPage14.Text = "Видео"
            Label69.Text = "Видеоконтроллер"
            Label67.Text = "Тип"
            Label65.Text = "Горизонт. разрешение"
            Label64.Text = "Верт. разрешение"
            Label62.Text = "Макс. частота, МГц"
            Label59.Text = "Мин. частота, МГц"
            Label72.Text = "Драйвер"
            Label71.Text = "Процессор"
            Label68.Text = "Совместимость"
            Label66.Text = "Память, Мб"
            Label63.Text = "Текущая частота, МГц"
            Label73.Text = "Версия драйвера"
            Label74.Text = "Статус"

            Label79.Text = "Монитор"
            Label78.Text = "Производитель"
            Label75.Text = "Статус"

            Label91.Text = "Клавиатура"
            Label90.Text = "Описание"
            Label89.Text = "Кол-во функц. клавиш"
            Label88.Text = "Управление питанием"
            key_man.Text = "Производитель"

            Label84.Text = "Мышь"
            Label83.Text = "Производитель"
            Label82.Text = "Кол-во кнопок"
            Label81.Text = "Статус"

            Label87.Text = "Статус"

            '***************************

            TabPage5.Text = "Windows"
            TabPage6.Text = "Общие сведения"
            Label48.Text = "Наименование"
            Label46.Text = "Тип"
            Label49.Text = "Производит."
            Label51.Text = "Организация"
            Label56.Text = "Всего видим. память, Кб"
            Label55.Text = "Всего вирт. память, Кб"
            Label58.Text = "Серийный номер"
            l234.Text = "Папка"
            Label61.Text = "Статус"

            Label44.Text = "Версия"
            Label47.Text = "Сборка"
            Label45.Text = "Регион"
            Label50.Text = "Дата уст."
            Label52.Text = "Тип"
            Label43.Text = "Кодировка"
            Label53.Text = "Своб. физ. память, Кб"
            Label54.Text = "Своб. вирт. память, Кб"

            TabPage15.Text = "Устройства"

            TabPage10.Text = "Группы программ"

            TabPage16.Text = "Автозагрузка"

            TabPage17.Text = "Процессы"

            TabPage18.Text = "Доступные ресурсы"

            TabPage4.Text = "Программые продукты"

            TabPage8.Text = "Конфигурация сети"

            TabPage9.Text = "Сетевой адаптер"
            Label94.Text = "Наименование"
            Label93.Text = "Описание"
            Label92.Text = "DHCP"
            Label98.Text = "DCHP сервер"
            Label97.Text = "Имя DNS хоста"
            Label96.Text = "IP адрес"
            Label99.Text = "MAC адрес"
            Label100.Text = "Подключённые сетевые диски"
        End If

        ' These initializers run before the file is read, so they have finished by the time
        ' check_File calls fill and prov.
        init_LDrive()
        init_mem()
        init_drive()
        init_prin()
        init_share()
        init_mapp()
        init_prod()
        init_prog()
        init_startup()
        init_proc()
        init_trv()
        init_patch()

        '***************************************************

        Array.Clear(a_S, 0, m_m + 1)
        ' The preceding Array.Clear empties indices 0 through m_m, so a_S needs at least m_m + 1
        ' slots. Indices 0 to 34 and m_m are then filled, and any slot between them stays Nothing,
        ' which concatenates as an empty string when section builds its header text.
        a_S(0) = "ComputerSystem"
        a_S(1) = "BaseBoard"
        a_S(2) = "Bios"
        a_S(3) = "PhysicalMemory"
        a_S(4) = "Processor"
        a_S(5) = "NetworkAdapterConfiguration"
        a_S(6) = "OperatingSystem"
        a_S(7) = "Patch"
        a_S(8) = "VideoController"
        a_S(9) = "DesktopMonitor"
        a_S(10) = "DiskDrive"
        a_S(11) = "LogicalDisk"
        a_S(12) = "MappedLogicalDisk"
        a_S(13) = "PointingDevice"
        a_S(14) = "Keyboard"
        a_S(15) = "SoundDevice"
        a_S(16) = "Printer"
        a_S(17) = "Device_CDROM"
        a_S(18) = "Device_Floppy"
        a_S(19) = "Device_Modem"
        a_S(20) = "Device_IDE"
        a_S(21) = "Device_FloppyController"
        a_S(22) = "Device_USB"
        a_S(23) = "Device_COM"
        a_S(24) = "Device_PCMCIA"
        a_S(25) = "Device_System"
        a_S(26) = "Device_Flash"
        a_S(27) = "Device_RAID"
        a_S(28) = "Device_IR"
        a_S(29) = "Device_Strimmer"
        a_S(30) = "Share"
        a_S(31) = "Product"
        a_S(32) = "LogicalProgramGroup"
        a_S(33) = "StartupCommand"
        a_S(34) = "Process"
        a_S(m_m) = "Device_Computer"
        f_Path = Directory.GetCurrentDirectory()
        Text = s4 + " " + n_Comp
        ' The data file path is Cfk_dir, a backslash, the computer name n_Comp and the suffix r,
        ' so one file is expected per computer name.
        f_N = Cfk_dir + "\" + n_Comp + r
        ' A missing file only shows message s1; add_gener still runs afterwards in either case.
        If File.Exists(f_N) Then
            check_File()
        Else
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
        add_gener()
    End Sub

    ''' <summary>
    ''' Reads the file named by f_N, so init_comp must set f_N and fill a_S first.
    ''' </summary>
    Private Sub check_File()
        F2 = New FileInfo(f_N)
        Dim S As String
        Dim inFile As StreamReader = F2.OpenText
        Try
        S = inFile.ReadLine()
        ' The first line must contain ProgID, ignoring case; otherwise, including an empty file
        ' where ReadLine gives Nothing, message s3 is shown and nothing is parsed.
        If S IsNot Nothing AndAlso S.ToUpper.IndexOf(ProgID.ToUpper) >= 0 Then
            ' The second line is discarded; the third, fourth and fifth supply Version, d_S and
            ' t_S, each left unchanged if its line lacks the expected key.
            S = inFile.ReadLine()
            S = inFile.ReadLine()
            set_par(S, "Version", Version)
            S = inFile.ReadLine()
            set_par(S, "Date", d_S)
            S = inFile.ReadLine()
            set_par(S, "Time", t_S)
            ' Peek returns -1 at end of stream, so the loop stops after the last line; lines that
            ' are blank after Trim are skipped.
            While inFile.Peek() > -1
                S = inFile.ReadLine()
                S = S.Trim()
                If S = "" Then
                Else
                    ' section runs before fill so that begin_section and Name_Section already
                    ' describe the current line when fill sees it.
                    section(S)
                    fill(S)
                End If
            End While
            ' This final prov treats the last section the same way as sections that end because a
            ' new header begins.
            prov()
        Else
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
        End If

        Finally
        ' Closing in Finally releases the file even if section, fill or prov throws.
        inFile.Close()
        End Try
    End Sub

    ''' <summary>
    ''' If line s contains key p, ignoring case, v becomes the trimmed text after the first
    ''' occurrence of add_S in upper case, or empty when that marker is missing. v is ByRef, so the
    ''' caller's field changes directly; if s is Nothing or lacks p, v keeps its old value.
    ''' </summary>
    Private Sub set_par(ByVal s As String, ByVal p As String, ByRef v As String)
        If s IsNot Nothing AndAlso s.ToUpper.IndexOf(p.ToUpper) >= 0 Then
            Dim v_pos As Integer
            v_pos = s.IndexOf(add_S.ToUpper)
            If v_pos >= 0 Then
                v = s.Substring(v_pos + add_S.Length).Trim
            Else
                v = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' A line counts as a header only if it contains add_B, add_S1 and add_S2; prov is always
    ''' called before Name_Section changes.
    ''' </summary>
    Private Sub section(ByVal s1 As String)
        begin_section = False
        For Each s2 As String In a_S
            If (s1.IndexOf(add_S1 & s2 & add_S2) >= 0) And (s1.IndexOf(add_B) >= 0) Then
                begin_section = True
                prov()
                Name_Section = s2
                Exit For
            Else
                ' This branch does not leave the loop, so for a header each entry before the
                ' matching name calls prov and resets Name_Section to empty. Example: a "Bios"
                ' header fails the specific test on ComputerSystem and BaseBoard, calling prov
                ' twice. It then matches at index 2, calls prov a third time and sets Name_Section
                ' to "Bios".
                If ((s1.IndexOf(add_S1)) >= 0) And (s1.IndexOf(add_S2) >= 0) And (s1.IndexOf(add_B) >= 0) Then
                    begin_section = True
                    prov()
                    ' If no entry of a_S matches, the header still starts a section, but
                    ' Name_Section ends empty after prov has run once per entry.
                    Name_Section = ""
                Else
                    ' A non-header line lands here on every iteration, so begin_section ends
                    ' False.
                    begin_section = False
                End If
            End If
        Next
    End Sub

End Class
