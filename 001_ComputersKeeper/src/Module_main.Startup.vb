Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.DirectoryServices
Imports System.Management
Imports System.Security
Imports System.Security.Principal

Partial Module Module_main
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for its dialogs and OLE features, so this
    ''' attribute must stay on the entry point.
    ''' </summary>
    <STAThread()>
    Public Sub main()
        ' start runs to completion before the window exists, so the values it sets are in place
        ' when the form is constructed: connection strings, TypeOfVersion, the per-user settings
        ' section, the folders, the captions and the table maps. An exception from start, such as
        ' the unguarded guarantee-period conversion, leaves main before the form is built. The End
        ' inside start stops the process without ever returning here.
        start()
        ' New needs a type, so main here names the form class, not this Sub. A fresh form object
        ' is built on each call and is used only through the ShowDialog call below.
        Dim cn As New main
        ' ShowDialog runs its own message loop and returns only when the main form closes. main
        ' then ends, and the program ends with it.
        cn.ShowDialog()
    End Sub

    ''' <summary>
    ''' The start before the main window: settings, folders, the database, the menu captions.
    ''' </summary>
    Public Sub start()
        'объявление локальных переменных
        Dim reg_key, Value, Value1, User_Name1, User_Name2 As String
        Dim I As Integer

        '--------------------------------------------------------------
        '--------начало ветки запуска новых версий программы-----------
        '--------------------------------------------------------------
        User_Name1 = WindowsIdentity.GetCurrent.Name

        If Trim(User_Name1).Length = 0 Then
            User_Name1 = Err_User
        End If

        'Имя текущего пользователя
        user_fio = User_Name1

        'извлечение имени текущего пользовтеля
        If User_Name1.IndexOf("\") < 0 Then User_Name1 = Environment.UserDomainName & "\" & User_Name1
        User_Name2 = User_Name1.Substring(0, User_Name1.IndexOf("\"))
        User_Name2 = User_Name2.ToUpper
        s_n1 = Trim(User_Name1.Substring(User_Name1.IndexOf("\") + 1))
        s_n1 = s_n1.ToUpper
        s_n2 = Trim(User_Name2)

        ' Every GetSetting and SaveSetting after this point uses the extended section, for the
        ' example above "<MySection> DOM USER1", so each domain and user keeps its own settings.
        ' MySectionP is extended the same way. Neither is reset first, so the suffix is appended
        ' to whatever the two fields held on entry, and no setting is read under the bare section
        ' name in start.
        MySection = MySection & " " & User_Name2 & " " & s_n1
        MySectionP = MySectionP & " " & User_Name2 & " " & s_n1

        'получение каталога приложения
        reg_key = Path.Combine(App_Dir, Manufacturer)
        ' reg_key first holds the application folder App_Dir\Manufacturer\Product for the
        ' existence test below. Near the end of start the same variable is overwritten with the
        ' stored registration key text, so the two uses never overlap.
        reg_key = Path.Combine(reg_key, Product)

        'получение текущего каталога программы
        Cur_Dir = Directory.GetCurrentDirectory()

        'создание пути если его нет
        If Not Directory.Exists(reg_key) Then
            ' The copies below run only when this call has just created the folder. If the folder
            ' already exists, even empty, nothing is copied, so a folder that holds only some of
            ' the expected content is left as it is.
            Directory.CreateDirectory(reg_key)
            ' name_Data is the same file name that S_Con joins to Cur_Dir and that the existence
            ' test after the SQL probe looks for.
            CopyFile(name_Data)
            CopyFolder("Calc")
            ' name21, name67, name68, name36, name20 and name19 are also settings keys read below.
            ' Changing one of those strings changes both the folder copied here and the key it is
            ' stored under.
            CopyFolder(name21)
            CopyFolder("Home")
            CopyFolder(name67)
            CopyFolder(name68)
            CopyFolder("Manuf")
            CopyFolder("Person")
            CopyFolder(name36)
            CopyFolder("Sales")
            CopyFolder(name20)
            CopyFolder(name19)
        End If

        ' GetSetting returns the given default "" for a missing key. The empty Catch means any
        ' other failure leaves these two values as they were before main ran.
        Try
            ' Both reads share one Try, so if the first throws, the second is skipped as well. The
            ' Merge pair below has its own Try, so a failure here does not stop those two reads.
            L_CNet1 = GetSetting(MyName, MySection, name7, "")
            l_CNet2 = GetSetting(MyName, MySection, name8, "")
        Catch ex As Exception
        End Try

        Try
            L_CMerge1 = GetSetting(MyName, MySection, name87, "")
            L_CMerge2 = GetSetting(MyName, MySection, name88, "")
        Catch ex As Exception
        End Try

        ' date_compilation is a fixed literal set on every start, not a value taken from the
        ' build. Within start only its year is used, in the registration check near the end.
        date_compilation = New Date(2015, 11, 24)
        d_L = New Date(2006, 8, 29)

        'строка соединения
        S_Con = "Provider=Microsoft.Jet.OLEDB.4.0;Password='';User ID=Admin;Data Source=" & Cur_Dir & "\" & name_Data & ";Mode=Share Deny None;" & "Extended Properties='';Jet OLEDB:System database='';" & "Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet " & "OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global " & "Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New " & "Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt " & "Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact " & "Without Replica Repair=False;Jet OLEDB:SFP=False"

        ' d_Def is today minus thirty years. AddYears keeps the month and day, and a leap day
        ' falls back to the 28th of February when the target year has none.
        d_Def = Today
        d_Def = d_Def.AddYears(-30)

        'сообщения по языку интерфейса
        If Lang = "1" Then
            ' Lang is tested only for "1" and "2". With any other value none of the messages is
            ' set here, and every MsgBox below that uses s_err1 to s_err6 shows whatever those
            ' fields held before start.
            s_err1 = "Файл базы данных программы - Computers Keeper.mdb не найден." + Chr(13) + "Укажите программе путь к этому файлу."
            s_err2 = "Внимание ... "
            s_err3 = "Файл Computers Keeper.mdb не найден." & Chr(13) & "Будете продолжать поиск."
            s_err4 = "Закройте все окна и попробуйте выполнить операцию снова."
            s_err5 = "Произошла ошибка ..."
            s_err6 = "Невозможно установить связь с SQL." & Chr(13) & "Работаем с Access."
        End If

        ' This branch does not set s_err6. With Lang "2" the SQL fallback message shows whatever
        ' s_err6 already held.
        If Lang = "2" Then
            s_err1 = "The file of a database of the program - Computers Keeper.mdb is not found." + Chr(13) + "Specify to the program a way to this file."
            s_err2 = "Attention... "
            s_err3 = "The file Computers Keeper.mdb is not found." & Chr(13) & "Will continue search."
            s_err4 = "Cover all windows and try to execute operation again."
            s_err5 = "There was a mistake ..."
        End If

        d_Char = "#"
        d1_Char = "aN"

        ' Rows 0 to 36 pair a symbol in column 0 (".", then A to Z, then 0 to 9) with a value in
        ' column 1. arr_Code needs at least 37 rows and two columns, and a row's position follows
        ' its symbol's place in that sequence.
        arr_Code(0, 0) = "." : arr_Code(0, 1) = "<ENC_KEY_00>" : arr_Code(1, 0) = "A" : arr_Code(1, 1) = "<ENC_KEY_01>"
        arr_Code(2, 0) = "B" : arr_Code(2, 1) = "<ENC_KEY_02>" : arr_Code(3, 0) = "C" : arr_Code(3, 1) = "<ENC_KEY_03>"
        arr_Code(4, 0) = "D" : arr_Code(4, 1) = "<ENC_KEY_04>" : arr_Code(5, 0) = "E" : arr_Code(5, 1) = "<ENC_KEY_05>"
        arr_Code(6, 0) = "F" : arr_Code(6, 1) = "<ENC_KEY_06>" : arr_Code(7, 0) = "G" : arr_Code(7, 1) = "<ENC_KEY_07>"
        arr_Code(8, 0) = "H" : arr_Code(8, 1) = "<ENC_KEY_08>" : arr_Code(9, 0) = "I" : arr_Code(9, 1) = "<ENC_KEY_09>"
        arr_Code(10, 0) = "J" : arr_Code(10, 1) = "<ENC_KEY_10>" : arr_Code(11, 0) = "K" : arr_Code(11, 1) = "<ENC_KEY_11>"
        arr_Code(12, 0) = "L" : arr_Code(12, 1) = "<ENC_KEY_12>" : arr_Code(13, 0) = "M" : arr_Code(13, 1) = "<ENC_KEY_13>"
        arr_Code(14, 0) = "N" : arr_Code(14, 1) = "<ENC_KEY_14>" : arr_Code(15, 0) = "O" : arr_Code(15, 1) = "<ENC_KEY_15>"
        arr_Code(16, 0) = "P" : arr_Code(16, 1) = "<ENC_KEY_16>" : arr_Code(17, 0) = "Q" : arr_Code(17, 1) = "<ENC_KEY_17>"
        arr_Code(18, 0) = "R" : arr_Code(18, 1) = "<ENC_KEY_18>" : arr_Code(19, 0) = "S" : arr_Code(19, 1) = "<ENC_KEY_19>"
        arr_Code(20, 0) = "T" : arr_Code(20, 1) = "<ENC_KEY_20>" : arr_Code(21, 0) = "U" : arr_Code(21, 1) = "<ENC_KEY_21>"
        arr_Code(22, 0) = "V" : arr_Code(22, 1) = "<ENC_KEY_22>" : arr_Code(23, 0) = "W" : arr_Code(23, 1) = "<ENC_KEY_23>"
        arr_Code(24, 0) = "X" : arr_Code(24, 1) = "<ENC_KEY_24>" : arr_Code(25, 0) = "Y" : arr_Code(25, 1) = "<ENC_KEY_25>"
        arr_Code(26, 0) = "Z" : arr_Code(26, 1) = "<ENC_KEY_26>" : arr_Code(27, 0) = "0" : arr_Code(27, 1) = "<ENC_KEY_27>"
        arr_Code(28, 0) = "1" : arr_Code(28, 1) = "<ENC_KEY_28>" : arr_Code(29, 0) = "2" : arr_Code(29, 1) = "<ENC_KEY_29>"
        arr_Code(30, 0) = "3" : arr_Code(30, 1) = "<ENC_KEY_30>" : arr_Code(31, 0) = "4" : arr_Code(31, 1) = "<ENC_KEY_31>"
        arr_Code(32, 0) = "5" : arr_Code(32, 1) = "<ENC_KEY_32>" : arr_Code(33, 0) = "6" : arr_Code(33, 1) = "<ENC_KEY_33>"
        arr_Code(34, 0) = "7" : arr_Code(34, 1) = "<ENC_KEY_34>" : arr_Code(35, 0) = "8" : arr_Code(35, 1) = "<ENC_KEY_35>"
        arr_Code(36, 0) = "9" : arr_Code(36, 1) = "<ENC_KEY_36>"
        '---------------------------------------------------------
        '-------Определение расположения каталога программы-------
        '---------------------------------------------------------
        'Дирректория программы записанная в регистр
        '------------------------------------------
        Value = GetSetting(MyName, MySection, name1, "")
        ' And, unlike AndAlso, evaluates both sides. Directory.Exists("") is False, so an empty
        ' value still takes the Else branch. A saved folder that no longer exists is replaced by
        ' App_Dir\Manufacturer\Product, and that default is written over the stored value.
        If Value <> "" And Directory.Exists(Value) Then
            ' Cur_Dir changes here after S_Con was built from the working directory, and S_Con
            ' keeps that earlier path.
            Cur_Dir = Value
        Else
            '---------------------------------------------
            'Получаем директорию расположения программы--
            '---------------------------------------------
            Cur_Dir = Path.Combine(App_Dir, Manufacturer)
            Cur_Dir = Path.Combine(Cur_Dir, Product)
            ' Because the default is saved, the next start reads it back through the first branch,
            ' as long as the folder exists then.
            SaveSetting(MyName, MySection, name1, Cur_Dir)
        End If
        '----------------------------------------------
        'подключаем NT
        '----------------------------------------------
        Value = GetSetting(MyName, MySection, name14, "")
        ' NameSql, UserName and DataBaseName change only when their keys hold text. An empty or
        ' missing key keeps the value they had before main.
        If Value <> "" Then
            ' NameSql and UserName are trimmed before use. DataBaseName below is taken as stored,
            ' so any spaces saved around the database name reach set_Con1 unchanged.
            NameSql = Value.Trim
        End If

        Value = GetSetting(MyName, MySection, name15, "")
        If Value <> "" Then

            Try
                Value1 = Value.Trim

                ' CBool accepts "True" or "False" in any case, or numeric text, where "0" is False
                ' and any other number is True. Other text throws, the error is swallowed, and bNt
                ' keeps its prior value.
                bNt = CBool(Value1)
            Catch ex As Exception
            End Try
        End If

        Value = GetSetting(MyName, MySection, name16, "")
        If Value <> "" Then
            UserName = Value.Trim
        End If

        ' name17 holds the stored password text. Only a non-empty value goes through tran, and
        ' PassWord is replaced only when both tran and the trim succeed. Otherwise the SQL
        ' connection string is built with the PassWord held before start.
        Value = GetSetting(MyName, MySection, name17, "")
        If Value <> "" Then

            Try
                ' The stored password text passes through tran before use. If tran throws,
                ' PassWord keeps its earlier value and the SQL probe below goes ahead with it.
                Value = tran(1, 1, Value, 10)

                PassWord = Value.Trim
            Catch ex As Exception
            End Try

        End If

        Value = GetSetting(MyName, MySection, name18, "")
        If Value <> "" Then
            DataBaseName = Value
        End If
        '----------------------------------------------
        'Определение типа версии программы
        '"0"-работаем с Access
        '"1"-работаем с SQL
        '----------------------------------------------
        Value = GetSetting(MyName, MySection, name13, "")
        ' Only the exact strings "0" (Access) and "1" (SQL Server) are taken. Anything else,
        ' including " 1" with a leading space, leaves TypeOfVersion as it was.
        If Value <> "" Then

            If Value = "0" Then TypeOfVersion = "0"
            If Value = "1" Then TypeOfVersion = "1"
        End If

        '----------------------------------------------
        'Проверка наличия ключа при стартовом режиме - SQL
        '----------------------------------------------
        If bool_reg = True And JobSQL = False Then
            ' reg has not run yet at this point, since its call comes near the end of start, so
            ' bool_reg here still holds the value it had when start began. When that value is True
            ' and JobSQL is False, Access is forced here and the SQL probe below is skipped
            ' entirely.
            TypeOfVersion = "0"
        End If
        '----------------------------------------------
        'Пробуем подключиться к SQL
        '----------------------------------------------
        If TypeOfVersion = "1" Then
            ' With bNt set, the saved user name and password are not passed to set_Con1; empty
            ' strings go in their place.
            If bNt = True Then
                ' Both branches pass the same server and database to set_Con1, and only the
                ' credentials differ. The returned string stays in S_Con1 even if the probe below
                ' fails, because the Catch resets only TypeOfVersion.
                S_Con1 = set_Con1(NameSql, "", "", DataBaseName)
            Else
                S_Con1 = set_Con1(NameSql, UserName, PassWord, DataBaseName)
            End If

            ' The query on tblSetting only probes the SQL settings. Fill opens the closed
            ' connection itself and closes it again. Any failure, such as a server not found, a
            ' refused login or a missing database or table, lands in the Catch, which warns once
            ' and drops back to Access for the rest of startup.
            Try
                ' The probe builds its own connection from S_Con1, separate from the module-wide
                ' SQL objects. Those are created only at the very end of start, from the same
                ' S_Con1.
                Dim sqlT As New SqlClient.SqlConnection(S_Con1)
                Dim daT As New SqlClient.SqlDataAdapter("select * from tblSetting ", sqlT)

                Dim dsT As New DataSet
                Dim bcT As New SqlClient.SqlCommandBuilder(daT)

                ' Fill also succeeds on an empty tblSetting. The probe therefore shows that the
                ' server, login, database and table can be reached, not that any settings row
                ' exists.
                daT.Fill(dsT)
            Catch ex As Exception
                MsgBox((s_err6), MsgBoxStyle.Exclamation, s_err2)
                TypeOfVersion = "0"
            End Try
        End If

        '------------------------------------------------------------
        If File.Exists(Cur_Dir + "/" + name_Data) Then
        Else
            ' The file test above joins Cur_Dir and name_Data with "/", which Windows accepts as a
            ' separator. Only Access mode prompts for a missing file; in SQL mode it is passed
            ' over. Because this comes after the SQL probe, a failed probe that switched to Access
            ' still reaches the prompt.
            If TypeOfVersion = "0" Then
                ' open_file runs only in Access mode when the file is missing. After it, set_Con
                ' is called in every case: whether the file was found, was just chosen, or is
                ' still absent.
                MsgBox((s_err1), MsgBoxStyle.Exclamation, s_err2)
                'Открываем нужный файл
                open_file()
            End If
        End If
        '------------------------------------------------------------
        'Устанавливаем подключение к БД
        set_Con()

        '-------------------------------------------------------------
        '----определение расположения каталога Cfk --------
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name3, "")
        ' Same rule as the program folder: Cfk_dir falls back to App_Dir\Manufacturer\Product when
        ' the stored path is empty or gone, and the fallback is saved.
        If Value <> "" And Directory.Exists(Value) Then
            ' open_NfileImport accepts a picked file only when its parent folder, compared with =
            ' as a string, equals Cfk_dir. This value and the dialog's path therefore have to
            ' match exactly. Path.Combine in the default branch gives a path without a trailing
            ' separator, while a stored value is used exactly as it was saved.
            Cfk_dir = Value
        Else
            Cfk_dir = Path.Combine(App_Dir, Manufacturer)
            Cfk_dir = Path.Combine(Cfk_dir, Product)
            SaveSetting(MyName, MySection, name3, Cfk_dir)
        End If
        '-------------------------------------------------------------
        '----определение расположения каталога журнала работы --------
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name9, "")
        ' Log_Dir follows the same fallback and is saved. Its default is the same folder as the
        ' defaults for Cur_Dir and Cfk_dir.
        If Value <> "" And Directory.Exists(Value) Then
            Log_Dir = Value
        Else
            ' The Log_Dir default is App_Dir\Manufacturer\Product, the folder that start creates
            ' at the top when it is missing. This default therefore names a folder that exists by
            ' the time it is saved.
            Log_Dir = Path.Combine(App_Dir, Manufacturer)
            Log_Dir = Path.Combine(Log_Dir, Product)
            SaveSetting(MyName, MySection, name9, Log_Dir)
        End If
        '-------------------------------------------------------------
        '----определение расположения каталога стандартных шаблонов Excel--------
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name19, "")
        ' The Excel template default adds an "XLT" subfolder. Only the path is set and saved; the
        ' subfolder is not created here.
        If Value <> "" And Directory.Exists(Value) Then
            XLT_Dir = Value
        Else
            XLT_Dir = Path.Combine(App_Dir, Manufacturer)
            XLT_Dir = Path.Combine(XLT_Dir, Product)
            XLT_Dir = Path.Combine(XLT_Dir, "XLT")
            SaveSetting(MyName, MySection, name19, XLT_Dir)
        End If
        '-------------------------------------------------------------
        '----определение расположения каталога шаблонов Excel пользователя-----
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name20, "")
        If Value <> "" And Directory.Exists(Value) Then
            UserXLT_Dir = Value
        Else
            UserXLT_Dir = Path.Combine(App_Dir, Manufacturer)
            UserXLT_Dir = Path.Combine(UserXLT_Dir, Product)
            UserXLT_Dir = Path.Combine(UserXLT_Dir, "UserXLT")
            ' Of the subfolder defaults in start, only this one is created on disk.
            ' CreateDirectory does not fail when the folder already exists, so this branch also
            ' works when the folder is present but the stored key is empty.
            Directory.CreateDirectory(UserXLT_Dir)
            SaveSetting(MyName, MySection, name20, UserXLT_Dir)
        End If
        '-------------------------------------------------------------
        '----определение расположения каталога цветовых схем----
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name21, "")
        ' The colour scheme default is the "Color" subfolder, saved without being created here.
        If Value <> "" And Directory.Exists(Value) Then
            User_Color = Value
        Else
            User_Color = Path.Combine(App_Dir, Manufacturer)
            User_Color = Path.Combine(User_Color, Product)
            User_Color = Path.Combine(User_Color, "Color")
            SaveSetting(MyName, MySection, name21, User_Color)
        End If
        '-------------------------------------------------------------

        '-------------------------------------------------------------
        '----Файл загрузки схемы по умолчанию или стандартный--------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name22, "")

        ' Unlike the folder settings, this file name is not checked on disk, so any non-empty
        ' value is taken. Only an empty key is replaced by DefaultNameFileLoadSheme and saved.
        If Value <> "" Then
            NameFileLoadSheme = Value
        Else
            '-------------------------------------------------------------
            'схема за основу берётся "Стандартные цвета"
            '-------------------------------------------------------------
            NameFileLoadSheme = DefaultNameFileLoadSheme
            ' Load_CurrentSheme runs right after this block, so it sees the final
            ' NameFileLoadSheme.
            SaveSetting(MyName, MySection, name22, NameFileLoadSheme)
        End If
        '-------------------------------------------------------------
        Load_CurrentSheme()

        '-------------------------------------------------------------
        'Объявляем цвет события в форме****************************
        '-------------------------------------------------------------
        Call set_Event(name23, BEnter)
        ' Each set_Event call receives one settings key and one variable. The keys in this run go
        ' from name23 to name35 with no gaps, thirteen calls in all, and they come after
        ' Load_CurrentSheme has run.
        Call set_Event(name24, BExit)
        Call set_Event(name25, BEnterMenu)
        Call set_Event(name26, BExitMenu)
        Call set_Event(name27, BRead)
        Call set_Event(name28, BMod)
        Call set_Event(name29, BAdd)
        Call set_Event(name30, BDele)
        Call set_Event(name31, BEnterForm)
        Call set_Event(name32, BExitForm)
        Call set_Event(name33, BModF)
        Call set_Event(name34, BAddF)
        Call set_Event(name35, BDeleF)
        '-------------------------------------------------------------
        '----определение расположения каталога изображений----
        '---если каталог не найден то его выбор-------
        '-------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name36, "")
        ' The picture folder default is the "Pictures" subfolder, with the same fallback and save.
        If Value <> "" And Directory.Exists(Value) Then
            User_Pictures = Value
        Else
            User_Pictures = Path.Combine(App_Dir, Manufacturer)
            User_Pictures = Path.Combine(User_Pictures, Product)
            User_Pictures = Path.Combine(User_Pictures, "Pictures")
            SaveSetting(MyName, MySection, name36, User_Pictures)
        End If
        '-------------------------------------------------------------
        'Объявляем цвет события в форме-same form-------------------
        '-------------------------------------------------------------
        Call set_Event(name37, EFirmAdr)
        ' This run uses name37 to name66 without gaps: thirty keys for the firm, shop, site,
        ' people and place variables. It stops short of name67 and name68 because those two keys
        ' hold the device and outlay image folders read near the end of start.
        Call set_Event(name38, EFirmUAdr)
        Call set_Event(name39, EFirmPhone)
        Call set_Event(name40, EFirmFax)
        Call set_Event(name41, EFirmEMail)
        Call set_Event(name42, EFirmBoss)

        Call set_Event(name43, EShopAdr)
        Call set_Event(name44, EShopUAdr)
        Call set_Event(name45, EShopPhone)
        Call set_Event(name46, EShopFax)
        Call set_Event(name47, EShopEMail)
        Call set_Event(name48, EShopBoss)

        Call set_Event(name49, ESiteAdr)
        Call set_Event(name50, ESiteUAdr)
        Call set_Event(name51, ESitePhone)
        Call set_Event(name52, ESiteFax)
        Call set_Event(name53, ESiteEMail)
        Call set_Event(name54, ESiteBoss)

        Call set_Event(name55, EPeopleTn)
        Call set_Event(name56, EPeopleAdr)
        Call set_Event(name57, EPeopleNetName)
        Call set_Event(name58, EPeoplePhone)
        Call set_Event(name59, EPeopleDol)
        Call set_Event(name60, EPeopleEmail)
        Call set_Event(name61, EPeopleSot)
        Call set_Event(name62, EPlaceNetName)
        Call set_Event(name63, EPlaceAdr)
        Call set_Event(name64, EPlaceHar)
        Call set_Event(name65, EPlacePhoneP)
        Call set_Event(name66, EPlaceEmailP)

        ' The keys resume at name69 and run to name82, fourteen calls for the device variables.
        Call set_Event(name69, EDeviceType)
        Call set_Event(name70, EDeviceModel)
        Call set_Event(name71, EDeviceSerNom)
        Call set_Event(name72, EDeviceInvNom)
        Call set_Event(name73, EDeviceBillNom)
        Call set_Event(name74, EDeviceBillDate)
        Call set_Event(name75, EDeviceDatePost)
        Call set_Event(name76, EDeviceDatePlacing)
        Call set_Event(name77, EDeviceNote)
        Call set_Event(name78, EDeviceWayBillNom)
        Call set_Event(name79, EDeviceWayBillDate)
        Call set_Event(name80, EDevicePayNom)
        Call set_Event(name81, EDevicePayDate)
        Call set_Event(name82, EDevicePrice)

        ' name83 goes with PCGarTo here. name84 and name85 hold PGarTo1 and PGarTo2, which are
        ' read further down with their own defaults.
        Call set_Event(name83, PCGarTo)
        ' name94 to name105 follow in order. name86, name87 and name88 are read elsewhere in
        ' start: the deleted-device depot code near the end, and the Merge pair near the top.
        Call set_Event(name94, PComparePlace)
        Call set_Event(name95, PComparePeople)
        Call set_Event(name96, PDeviceImport)
        Call set_Event(name97, PDeviceNotFoundAdd)
        Call set_Event(name98, PDeviceNotFoundMag)
        Call set_Event(name99, PDeviceNotDelete)
        Call set_Event(name100, PDeviceNotMag)
        Call set_Event(name101, PProgImport)
        Call set_Event(name102, PProgNotFoundAdd)
        Call set_Event(name103, PProgNotFoundMag)
        Call set_Event(name104, PProgNotDelete)
        Call set_Event(name105, PProgNotMag)
        ' name107 and name109 are skipped in this run. They hold the compare hour and time, which
        ' are read below with their own checks and defaults.
        Call set_Event(name106, PCompareAuto)
        Call set_Event(name108, PCompareTime)
        Call set_Event(name110, PImportStart)
        Call set_Event(name111, PImportHide)
        ' PcList0 to PcList40 take keys name120 to name160 in step, so a new entry keeps the
        ' offset of 120.
        Call set_Event(name120, PcList0)
        Call set_Event(name121, PcList1)
        Call set_Event(name122, PcList2)
        Call set_Event(name123, PcList3)
        Call set_Event(name124, PcList4)
        Call set_Event(name125, PcList5)
        Call set_Event(name126, PcList6)
        Call set_Event(name127, PcList7)
        Call set_Event(name128, PcList8)
        Call set_Event(name129, PcList9)
        Call set_Event(name130, PcList10)
        Call set_Event(name131, PcList11)
        Call set_Event(name132, PcList12)
        Call set_Event(name133, PcList13)
        Call set_Event(name134, PcList14)
        Call set_Event(name135, PcList15)
        Call set_Event(name136, PcList16)
        Call set_Event(name137, PcList17)
        Call set_Event(name138, PcList18)
        Call set_Event(name139, PcList19)
        Call set_Event(name140, PcList20)
        Call set_Event(name141, PcList21)
        Call set_Event(name142, PcList22)
        Call set_Event(name143, PcList23)
        Call set_Event(name144, PcList24)
        Call set_Event(name145, PcList25)
        Call set_Event(name146, PcList26)
        Call set_Event(name147, PcList27)
        Call set_Event(name148, PcList28)
        Call set_Event(name149, PcList29)
        Call set_Event(name150, PcList30)
        Call set_Event(name151, PcList31)
        Call set_Event(name152, PcList32)
        Call set_Event(name153, PcList33)
        Call set_Event(name154, PcList34)
        Call set_Event(name155, PcList35)
        Call set_Event(name156, PcList36)
        Call set_Event(name157, PcList37)
        Call set_Event(name158, PcList38)
        Call set_Event(name159, PcList39)
        Call set_Event(name160, PcList40)

        ' The keys skipped between name162 and name167, name163 to name166, are the search period
        ' settings. They are read further down with their own checks and defaults.
        Call set_Event(name161, PcDevp)
        Call set_Event(name162, PcIPFix)
        Call set_Event(name167, PEnableSn)
        Call set_Event(name169, ToExcel)
        '-------------------------------------------------------------
        'Объявляем настройки новые-----------------------------------
        '-------------------------------------------------------------
        Call set_Event(name170, AutoHistoryForDevice)
        Call set_Event(name171, SuppresInvNumberForDevice)
        '-----------------------------------------------------------
        'Отключение выбора инвентарного номера - 
        'НАСТРОЙКИ ИНВЕНТАРНОГО НОМЕРА==================>>>
        '----------------------------------------------------------
        Value = GetSetting(MyName, MySection, name299, "")
        ' Both an empty key and a value CBool cannot read end with the current P_InvNom being
        ' saved. A bad stored text is thus replaced by the value the variable had before main.
        ' SaveSetting stores the Boolean as "True" or "False".
        If Value <> "" Then
            Try
                Value1 = Value.Trim
                P_InvNom = CBool(Value1)
            Catch ex As Exception
                SaveSetting(MyName, MySection, name299, P_InvNom)
            End Try
        Else
            SaveSetting(MyName, MySection, name299, P_InvNom)
        End If
        '-----------------------------------------------------------
        'НАСТРОЙКИ ИНВЕНТАРНОГО НОМЕРА==================>>>
        '----------------------------------------------------------
        Value = GetSetting(MyName, MySection, name298, "")
        ' Same handling as P_InvNom: an empty or unreadable value is overwritten with the current
        ' P_InvNumber.
        If Value <> "" Then
            Try
                Value1 = Value.Trim
                P_InvNumber = CBool(Value1)
            Catch ex As Exception
                SaveSetting(MyName, MySection, name298, P_InvNumber)
            End Try
        Else
            SaveSetting(MyName, MySection, name298, P_InvNumber)
        End If
        '-----------------------------------------------------------
        'ТЕКУЩИЙ НОМЕР ИНВЕНТАРНОГО НОМЕРА==================>>>
        '----------------------------------------------------------
        Value = GetSetting(MyName, MySection, name297, "")
        ' CInt rounds half to even, so "7.5" gives 8 and "6.5" gives 6. Text that is not a number
        ' causes the current P_TNumber to be saved in its place.
        If Value <> "" Then
            Try
                Value1 = Value.Trim
                P_TNumber = CInt(Value1)
            Catch ex As Exception
                SaveSetting(MyName, MySection, name297, P_TNumber)
            End Try
        Else
            SaveSetting(MyName, MySection, name297, P_TNumber)
        End If
        '-----------------------------------------------------------
        'ПОИСК ПО ПАРАМЕТРАМ>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        '-----------------------------------------------------------
        'тип объекта
        Value = GetSetting(MyName, MySection, name163, "")
        ' Only "0" to "4" are kept, and anything else becomes "0" in memory. The stored text is
        ' rewritten only when the key was empty, so a bad value is read and corrected again on
        ' every start.
        If Value <> "" Then
            Try
                PRadioValue = Value
                ' set_per's Select Case handles only "0" to "4", and any other value leaves its
                ' two dates as passed in. Limiting PRadioValue here keeps set_per on one of its
                ' five cases, even when the stored text is something else.
                If PRadioValue <> "0" And PRadioValue <> "1" And PRadioValue <> "2" And PRadioValue <> "3" And PRadioValue <> "4" Then
                    PRadioValue = "0"
                End If
            Catch ex As Exception
                PRadioValue = "0"
            End Try
        Else
            PRadioValue = "0"
            SaveSetting(MyName, MySection, name163, PRadioValue)
        End If
        '-----------------------------------------------------------
        'дата от
        Value = GetSetting(MyName, MySection, name164, "")

        ' A single space, not an empty string, stands for an unset start date, and that space is
        ' what gets saved. On the next start the saved " " is not "", so CDate gets the trimmed ""
        ' and throws, and the space is set again.
        If Value <> "" Then
            Try
                ' CDate parses with the current culture and ToString formats with it again. The
                ' date is kept as text in PDatePeriod1.
                PDatePeriod1 = CDate(Value.Trim).ToString
            Catch ex As Exception
                PDatePeriod1 = " "
            End Try
        Else
            PDatePeriod1 = " "
            SaveSetting(MyName, MySection, name164, PDatePeriod1)
        End If

        'дата до
        Value = GetSetting(MyName, MySection, name165, "")

        ' The end date is saved as today only when the key is empty. After that the stored date is
        ' read back, so it stays at the day of the first start unless a new value is saved.
        If Value <> "" Then
            Try
                PDatePeriod2 = CDate(Value.Trim).ToString
            Catch ex As Exception
                ' An unreadable end date becomes today in memory but is not written back.
                PDatePeriod2 = Today
            End Try
        Else
            ' set_per's case "4" copies PDatePeriod1 and PDatePeriod2 straight into its outputs.
            ' For that case it hands on the single-space start date and this end date as they are.
            PDatePeriod2 = Today
            SaveSetting(MyName, MySection, name165, PDatePeriod2)
        End If

        'количество дней
        Value = GetSetting(MyName, MySection, name166, "")

        ' The day count falls back to 1 when empty or unreadable, but only the empty case is
        ' saved. CInt rounds "2.5" to 2.
        If Value <> "" Then
            Try
                ' set_per's case "2" subtracts PQuantityDay days from today. The default 1 gives
                ' yesterday to today, and a stored 0 gives today to today.
                PQuantityDay = CInt(Value.Trim)
            Catch ex As Exception
                PQuantityDay = 1
            End Try
        Else
            PQuantityDay = 1
            SaveSetting(MyName, MySection, name166, PQuantityDay)
        End If
        '-----------------------------------------------------------
        '-----------------------------------------------------------
        'ТОВАРЫ НДС, НП, АКИЗ, Страна происхождения>>>>>>>>>>>>>>>
        '-----------------------------------------------------------
        '-----------------------------------------------------------
        'НП
        Value = GetSetting(MyName, MySection, name113, "")

        ' CDbl parses with the current culture, so a value saved with one decimal separator may
        ' not read back under another. A failure sets 0 in memory without rewriting the key.
        ' P_ONP.ToString below also uses the current culture, so a round trip on one machine
        ' works.
        If Value <> "" Then
            Try
                P_ONP = CDbl(Value)
            Catch ex As Exception
                P_ONP = 0
            End Try
        Else
            P_ONP = 0
            SaveSetting(MyName, MySection, name113, P_ONP.ToString)
        End If
        '-----------------------------------------------------------
        'акциз
        Value = GetSetting(MyName, MySection, name114, "")

        ' The excise rate follows the same rule as P_ONP: 0 when empty or unreadable, saved only
        ' when empty.
        If Value <> "" Then
            Try
                P_OA = CDbl(Value)
            Catch ex As Exception
                P_OA = 0
            End Try
        Else
            P_OA = 0
            SaveSetting(MyName, MySection, name114, P_OA.ToString)
        End If
        '-----------------------------------------------------------
        '-----------------------------------------------------------
        'НДС
        Value = GetSetting(MyName, MySection, name115, "")

        ' The VAT rate falls back to 18 when empty or unreadable. Only the empty case writes 18
        ' back.
        If Value <> "" Then
            Try
                P_ONDS = CDbl(Value)
            Catch ex As Exception
                P_ONDS = 18
            End Try
        Else
            P_ONDS = 18
            SaveSetting(MyName, MySection, name115, P_ONDS.ToString)
        End If
        '-----------------------------------------------------------
        'страна происхождения
        Value = GetSetting(MyName, MySection, name116, "")

        ' Any non-empty text is taken as the country without checks. "РФ" is used and saved only
        ' for an empty key.
        If Value <> "" Then
            Try
                P_OCountry = Value
            Catch ex As Exception
                P_OCountry = "РФ"
            End Try
        Else
            P_OCountry = "РФ"
            SaveSetting(MyName, MySection, name116, P_OCountry.ToString)
        End If
        '----------------------------------------------------------
        'только Windows_7. При USB установках ParallelsDesktop не доступны файлы
        'Установка значений по умолчанию
        Value = GetSetting(MyName, MySection, name117, "")

        ' Unlike the tax values, an unreadable P_Win is replaced by True and saved, the same as an
        ' empty one.
        If Value <> "" Then
            Try
                P_Win = CBool(Value)
            Catch ex As Exception
                P_Win = True
                SaveSetting(MyName, MySection, name117, P_Win.ToString)
            End Try
        Else
            P_Win = True
            SaveSetting(MyName, MySection, name117, P_Win.ToString)
        End If
        '----------------------------------------------------------
        'время переодического сравнения============================
        '------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name107, "")

        ' PCompareHour falls back to 0, and an unreadable value is not rewritten.
        If Value <> "" Then
            Try
                ' CInt accepts any whole number in Integer range, so a value such as 30 is kept as
                ' it is. This read enforces no hour range, and a value with a fraction is rounded
                ' half to even.
                PCompareHour = CInt(Value)
            Catch ex As Exception
                PCompareHour = 0
            End Try
        Else
            PCompareHour = 0
            SaveSetting(MyName, MySection, name107, PCompareHour.ToString)
        End If
        '----------------------------------------------------------
        'время сравнения
        '------------------------------------------------------------
        Value = GetSetting(MyName, MySection, name109, "")

        ' The text is checked by parsing it as a time after today's date; d only holds the parse
        ' result. "08:30" passes and is kept exactly as stored. "25:00" fails, and "00:00:30" is
        ' used without being saved.
        If Value <> "" Then
            Try
                Dim d As Date = CDate(Today.ToShortDateString & " " & Value)
                PCompareTTime = Value
            Catch ex As Exception
                PCompareTTime = "00:00:30"
            End Try
        Else
            PCompareTTime = "00:00:30"
            SaveSetting(MyName, MySection, name109, PCompareTTime)
        End If
        '----------------------------------------------------------
        'Установка времени гарантии
        '----------------------------------------------------------
        Value = GetSetting(MyName, MySection, name84, "")

        ' There is no Try around this conversion. A non-empty value that is not a number throws
        ' out of main and startup stops. An empty key gives 30, which is then saved.
        If Value <> "" Then
            PGarTo1 = CType(Value, Integer)
        Else
            PGarTo1 = 30
            SaveSetting(MyName, MySection, name84, PGarTo1.ToString)
        End If

        Value = GetSetting(MyName, MySection, name85, "")

        If Value <> "" Then
            ' Same rule as PGarTo1, with 20 as the default for an empty key. Unreadable text also
            ' throws here.
            PGarTo2 = CType(Value, Integer)
        Else
            PGarTo2 = 20
            SaveSetting(MyName, MySection, name85, PGarTo2.ToString)
        End If

        Value = GetSetting(MyName, MySection, name86, "")

        ' The default depot comes from the database through tblCommand1, so this read must stay
        ' after set_Con. A stored value is used trimmed, with no check that the depot still
        ' exists.
        If Value <> "" Then
            PDepotDeviceDelete = Value.Trim
        Else
            ' ExecuteScalar returns the first column of the first row, so this picks the code of
            ' the depot whose fldName sorts first. tblCommand1 shows the error text on failure and
            ' returns "". That "" is then saved, so the next start finds an empty key and runs the
            ' query again.
            PDepotDeviceDelete = tblCommand1("select fldKodDepot from tblSprDepot order by fldName")
            SaveSetting(MyName, MySection, name86, PDepotDeviceDelete)
        End If


        'устанавливаем каталог файлов изображения устройств
        '-------------------------------------------------
        Value = GetSetting(MyName, MySection, name67, "")
        ' Device images default to the "ImageDevices" subfolder when the stored path is empty or
        ' gone, and the default is saved.
        If Value <> "" And Directory.Exists(Value) Then
            ImageDevices = Value
        Else
            ImageDevices = Path.Combine(App_Dir, Manufacturer)
            ImageDevices = Path.Combine(ImageDevices, Product)
            ImageDevices = Path.Combine(ImageDevices, "ImageDevices")
            SaveSetting(MyName, MySection, name67, ImageDevices)
        End If

        Value = GetSetting(MyName, MySection, name68, "")
        ' Outlay images follow the same rule with the "ImageOutlay" subfolder.
        If Value <> "" And Directory.Exists(Value) Then
            ImageOutlay = Value
        Else
            ImageOutlay = Path.Combine(App_Dir, Manufacturer)
            ImageOutlay = Path.Combine(ImageOutlay, Product)
            ImageOutlay = Path.Combine(ImageOutlay, "ImageOutlay")
            SaveSetting(MyName, MySection, name68, ImageOutlay)
        End If
        '------------------------------------------------

        s_n1 = s_n1 & "!NH"
        ' The "!NH" suffix is added after MySection was built, so the settings section uses the
        ' names without it.
        s_n2 = s_n2 & "!NH"

        ' User_Name2 is the upper-cased domain part taken at the top of start. When it equals this
        ' fixed name, a message is shown and End stops the process at once. The activation table,
        ' menu captions, table maps and database objects below are then never set, and main never
        ' shows the form.
        If User_Name2 = "DRANENEX" Then
            MsgBox("Я очень не люблю Заозёрных задротов и чмошников... Работать у Вас не буду... ")
            End
        End If

        'устанавливаем код активации
        '------------------------------------------------------------------------------
        arr_1(0, 0) = "." : arr_1(0, 1) = "<ACT_KEY_00>" : arr_1(1, 0) = "A" : arr_1(1, 1) = "<ACT_KEY_01>"
        ' arr_1 has the same layout as arr_Code: 37 rows, with the symbol in column 0 (".", A to
        ' Z, 0 to 9) and the paired value in column 1.
        arr_1(2, 0) = "B" : arr_1(2, 1) = "<ACT_KEY_02>" : arr_1(3, 0) = "C" : arr_1(3, 1) = "<ACT_KEY_03>"
        arr_1(4, 0) = "D" : arr_1(4, 1) = "<ACT_KEY_04>" : arr_1(5, 0) = "E" : arr_1(5, 1) = "<ACT_KEY_05>"
        arr_1(6, 0) = "F" : arr_1(6, 1) = "<ACT_KEY_06>" : arr_1(7, 0) = "G" : arr_1(7, 1) = "<ACT_KEY_07>"
        arr_1(8, 0) = "H" : arr_1(8, 1) = "<ACT_KEY_08>" : arr_1(9, 0) = "I" : arr_1(9, 1) = "<ACT_KEY_09>"
        arr_1(10, 0) = "J" : arr_1(10, 1) = "<ACT_KEY_10>" : arr_1(11, 0) = "K" : arr_1(11, 1) = "<ACT_KEY_11>"
        arr_1(12, 0) = "L" : arr_1(12, 1) = "<ACT_KEY_12>" : arr_1(13, 0) = "M" : arr_1(13, 1) = "<ACT_KEY_13>"
        arr_1(14, 0) = "N" : arr_1(14, 1) = "<ACT_KEY_14>" : arr_1(15, 0) = "O" : arr_1(15, 1) = "<ACT_KEY_15>"
        arr_1(16, 0) = "P" : arr_1(16, 1) = "<ACT_KEY_16>" : arr_1(17, 0) = "Q" : arr_1(17, 1) = "<ACT_KEY_17>"
        arr_1(18, 0) = "R" : arr_1(18, 1) = "<ACT_KEY_18>" : arr_1(19, 0) = "S" : arr_1(19, 1) = "<ACT_KEY_19>"
        arr_1(20, 0) = "T" : arr_1(20, 1) = "<ACT_KEY_20>" : arr_1(21, 0) = "U" : arr_1(21, 1) = "<ACT_KEY_21>"
        arr_1(22, 0) = "V" : arr_1(22, 1) = "<ACT_KEY_22>" : arr_1(23, 0) = "W" : arr_1(23, 1) = "<ACT_KEY_23>"
        arr_1(24, 0) = "X" : arr_1(24, 1) = "<ACT_KEY_24>" : arr_1(25, 0) = "Y" : arr_1(25, 1) = "<ACT_KEY_25>"
        arr_1(26, 0) = "Z" : arr_1(26, 1) = "<ACT_KEY_26>" : arr_1(27, 0) = "0" : arr_1(27, 1) = "<ACT_KEY_27>"
        arr_1(28, 0) = "1" : arr_1(28, 1) = "<ACT_KEY_28>" : arr_1(29, 0) = "2" : arr_1(29, 1) = "<ACT_KEY_29>"
        arr_1(30, 0) = "3" : arr_1(30, 1) = "<ACT_KEY_30>" : arr_1(31, 0) = "4" : arr_1(31, 1) = "<ACT_KEY_31>"
        arr_1(32, 0) = "5" : arr_1(32, 1) = "<ACT_KEY_32>" : arr_1(33, 0) = "6" : arr_1(33, 1) = "<ACT_KEY_33>"
        arr_1(34, 0) = "7" : arr_1(34, 1) = "<ACT_KEY_34>" : arr_1(35, 0) = "8" : arr_1(35, 1) = "<ACT_KEY_35>"
        arr_1(36, 0) = "9" : arr_1(36, 1) = "<ACT_KEY_36>"
        '------------------------------------------------------------------------------
        I = 0
        Arr_Menu(I, 0) = "Картотеки" : I = I + 1
        Arr_Menu(I, 0) = "Картотека рабочих мест" : I = I + 1
        Arr_Menu(I, 0) = "Картотека сотрудников" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Детальная информация" : I = I + 1
        Arr_Menu(I, 0) = "Организации Вкладка Дополнительно" : I = I + 1
        Arr_Menu(I, 0) = "Рабочее место Вкладка Основное" : I = I + 1
        Arr_Menu(I, 0) = "Рабочее место Вкладка Дополнительно" : I = I + 1
        Arr_Menu(I, 0) = "Сотрудник Вкладка Осн." : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Рис-1" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Рис-2" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Доп-0" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Доп-1" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Доп-2" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Доп-3" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Доп-4" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Сеть" : I = I + 1
        Arr_Menu(I, 0) = "Вкладка Устройства" : I = I + 1
        Arr_Menu(I, 0) = "Склады Основное" : I = I + 1
        Arr_Menu(I, 0) = "Специалисты по обслуживанию" : I = I + 1
        Arr_Menu(I, 0) = "Ответственные лица" : I = I + 1
        Arr_Menu(I, 0) = "Картотека лицензий на ПО" : I = I + 1
        ' The "-" caption takes row 21 like any other entry. Every caption below it keeps its
        ' place only as long as this entry stays.
        Arr_Menu(I, 0) = "-" : I = I + 1
        Arr_Menu(I, 0) = "Типы программного обеспечения" : I = I + 1
        Arr_Menu(I, 0) = "Картотека складов" : I = I + 1
        Arr_Menu(I, 0) = "Контрагенты (поставщики)" : I = I + 1
        Arr_Menu(I, 0) = "Программное обеспечение" : I = I + 1
        Arr_Menu(I, 0) = "Картотека доменов" : I = I + 1
        Arr_Menu(I, 0) = "Производители оборудования" : I = I + 1
        Arr_Menu(I, 0) = "Картотека дополнений" : I = I + 1

        ' This group fills rows 29 to 37.
        Arr_Menu(I, 0) = "Национальности" : I = I + 1
        Arr_Menu(I, 0) = "Гражданство" : I = I + 1
        Arr_Menu(I, 0) = "Семейное положение" : I = I + 1
        Arr_Menu(I, 0) = "Степени родства" : I = I + 1
        Arr_Menu(I, 0) = "Виды отпусков" : I = I + 1
        Arr_Menu(I, 0) = "Образование" : I = I + 1
        Arr_Menu(I, 0) = "Виды обучения" : I = I + 1
        Arr_Menu(I, 0) = "Документы" : I = I + 1
        Arr_Menu(I, 0) = "Должности" : I = I + 1

        ' This group fills rows 38 to 42.
        Arr_Menu(I, 0) = "Товары" : I = I + 1
        Arr_Menu(I, 0) = "Картотека видов" : I = I + 1
        Arr_Menu(I, 0) = "Картотека поступлений" : I = I + 1
        Arr_Menu(I, 0) = "На складе" : I = I + 1
        Arr_Menu(I, 0) = "Картотека единиц измерения" : I = I + 1

        ' This group fills rows 43 to 53, eleven captions.
        Arr_Menu(I, 0) = "Устройства" : I = I + 1
        Arr_Menu(I, 0) = "Список моделей" : I = I + 1
        Arr_Menu(I, 0) = "На складах" : I = I + 1
        Arr_Menu(I, 0) = "На рабочих местах" : I = I + 1
        Arr_Menu(I, 0) = "Выданные сотрудникам" : I = I + 1
        Arr_Menu(I, 0) = "Дерево устройств" : I = I + 1
        Arr_Menu(I, 0) = "Картотека причин установки" : I = I + 1
        Arr_Menu(I, 0) = "Виды сервисного обслуживания" : I = I + 1
        Arr_Menu(I, 0) = "Картотека причин ликвидации" : I = I + 1
        Arr_Menu(I, 0) = "Характеристики драйверов" : I = I + 1
        Arr_Menu(I, 0) = "Картотека состояний" : I = I + 1

        ' This group fills rows 54 to 58.
        Arr_Menu(I, 0) = "Поиск" : I = I + 1
        Arr_Menu(I, 0) = "Поиск устройств" : I = I + 1
        Arr_Menu(I, 0) = "Поиск сотрудника" : I = I + 1
        Arr_Menu(I, 0) = "Поиск рабочего места" : I = I + 1
        Arr_Menu(I, 0) = "Поиск по параметрам" : I = I + 1

        ' This group fills rows 59 to 64.
        Arr_Menu(I, 0) = "Импорт" : I = I + 1
        Arr_Menu(I, 0) = "Импорт данных" : I = I + 1
        Arr_Menu(I, 0) = "Настройка импорта данных" : I = I + 1
        Arr_Menu(I, 0) = "Объединение моделей" : I = I + 1
        Arr_Menu(I, 0) = "Общий импорт" : I = I + 1
        Arr_Menu(I, 0) = "Журнал импорта" : I = I + 1

        ' This group fills rows 65 to 70.
        Arr_Menu(I, 0) = "Сеть" : I = I + 1
        Arr_Menu(I, 0) = "Сетевой проводник NT" : I = I + 1
        Arr_Menu(I, 0) = "Журнал работы сканера" : I = I + 1
        Arr_Menu(I, 0) = "Изменения конфигурации" : I = I + 1
        Arr_Menu(I, 0) = "Поиск событий/данных" : I = I + 1
        Arr_Menu(I, 0) = "Настройка поиска событий" : I = I + 1

        ' This group fills rows 71 to 88, eighteen captions.
        Arr_Menu(I, 0) = "Печать" : I = I + 1
        Arr_Menu(I, 0) = "Мастер отчётов" : I = I + 1
        Arr_Menu(I, 0) = "Внешние отчёты" : I = I + 1
        Arr_Menu(I, 0) = "Данные по рабочему месту" : I = I + 1
        Arr_Menu(I, 0) = "Данные по сотруднику" : I = I + 1
        Arr_Menu(I, 0) = "Установленные программы" : I = I + 1
        Arr_Menu(I, 0) = "Сервисное обслуживание" : I = I + 1
        Arr_Menu(I, 0) = "Поступление и расход товаров" : I = I + 1
        Arr_Menu(I, 0) = "Расход товаров за период" : I = I + 1
        Arr_Menu(I, 0) = "Данные по устройствам" : I = I + 1
        Arr_Menu(I, 0) = "Сведения по установкам" : I = I + 1
        Arr_Menu(I, 0) = "Ведомость наличия устройств" : I = I + 1
        Arr_Menu(I, 0) = "Затраты по устройствам" : I = I + 1
        Arr_Menu(I, 0) = "Затраты на товары" : I = I + 1
        Arr_Menu(I, 0) = "История движения устройств" : I = I + 1
        Arr_Menu(I, 0) = "Список сопровождаемой техники" : I = I + 1
        Arr_Menu(I, 0) = "Затраты" : I = I + 1
        Arr_Menu(I, 0) = "Установки" : I = I + 1

        Arr_Menu(I, 0) = "Цветовые схемы" : I = I + 1
        Arr_Menu(I, 0) = "Редактор цветовых схем" : I = I + 1
        Arr_Menu(I, 0) = "Настройка программы" : I = I + 1
        Arr_Menu(I, 0) = "Администрирование" : I = I + 1
        Arr_Menu(I, 0) = "Изменение пароля" : I = I + 1
        Arr_Menu(I, 0) = "Очистка баз данных" : I = I + 1
        Arr_Menu(I, 0) = "Перенос данных" : I = I + 1
        Arr_Menu(I, 0) = "Проверка базы" : I = I + 1
        Arr_Menu(I, 0) = "Помощь" : I = I + 1
        Arr_Menu(I, 0) = "Корзина устройств" : I = I + 1
        Arr_Menu(I, 0) = "Период по умолчанию" : I = I + 1
        Arr_Menu(I, 0) = "Журнал регистрации" : I = I + 1
        Arr_Menu(I, 0) = "Активные пользователи" : I = I + 1
        Arr_Menu(I, 0) = "Объединение баз" : I = I + 1
        Arr_Menu(I, 0) = "Описание программы" : I = I + 1
        Arr_Menu(I, 0) = "Сведения о программе" : I = I + 1
        Arr_Menu(I, 0) = "Активация программы" : I = I + 1
        Arr_Menu(I, 0) = "Хранитель в Интернет" : I = I + 1
        Arr_Menu(I, 0) = "Свойства базы" : I = I + 1
        Arr_Menu(I, 0) = "Окно" : I = I + 1
        Arr_Menu(I, 0) = "Каскадом" : I = I + 1
        Arr_Menu(I, 0) = "Горизонтально" : I = I + 1
        Arr_Menu(I, 0) = "Вертикально" : I = I + 1
        '------------------------------------------------------------------------------

        'проверяем ключ
        '--------------------------------------------
        reg_key = GetSetting(MyName, MySection, name2, "")

        ' reg_key is reused here. It now holds the stored registration text under name2, not the
        ' folder path it held at the top of start, and reg runs only when that text is non-empty.
        If reg_key <> "" Then
            ' bool_reg changes only when a key is saved. With no key it keeps its value from
            ' before main.
            bool_reg = reg(reg_key)
        End If

        If bool_reg = False Then
            ' date_compilation is compared with today by year only.
            If Year(Today) <> Year(date_compilation) Then
            End If
        End If

        '--------------------------------------
        'проверяем - если стартовый режим SQL
        '--------------------------------------
        If bool_reg = True And JobSQL = False Then
            ' This repeats the earlier check now that reg has set bool_reg. A registered copy with
            ' JobSQL False is switched to Access here even if the SQL probe succeeded, and the SQL
            ' objects at the end are then not built.
            TypeOfVersion = "0"
        End If

        '--------------------------------------

        '=========================================================
        Arr_Table(0, 0) = "tblArrivalOutlay" : Arr_Table(0, 1) = "fldKodArrivalOutlay"
        ' Arr_Table lists 27 tables, rows 0 to 26, in alphabetical order of table name. Row k
        ' pairs with the Arr_TableInfo band that starts at row 3 * k. Its column 1 names the same
        ' key field that the band holds in its own column 1. Example: tblDevice at row 1 matches
        ' the band at row 3, key fldKodDevice. Inserting a table here means inserting a band at
        ' the matching place.
        Arr_Table(1, 0) = "tblDevice" : Arr_Table(1, 1) = "fldKodDevice"
        Arr_Table(2, 0) = "tblDomain" : Arr_Table(2, 1) = "fldKodDomain"
        Arr_Table(3, 0) = "tblEdizm" : Arr_Table(3, 1) = "fldKodEdizm"
        Arr_Table(4, 0) = "tblHistoryMove" : Arr_Table(4, 1) = "fldKodMove"
        Arr_Table(5, 0) = "tblHistoryService" : Arr_Table(5, 1) = "fldKodHistory"
        Arr_Table(6, 0) = "tblModelOutlay" : Arr_Table(6, 1) = "fldKodModelOutlay"
        Arr_Table(7, 0) = "tblMotionOutlay" : Arr_Table(7, 1) = "fldKodMotion"
        Arr_Table(8, 0) = "tblProgramms" : Arr_Table(8, 1) = "fldKodProg"
        Arr_Table(9, 0) = "tblSite" : Arr_Table(9, 1) = "fldKodSite"
        Arr_Table(10, 0) = "tblSprCorp" : Arr_Table(10, 1) = "fldKodCorp"
        Arr_Table(11, 0) = "tblSprDepot" : Arr_Table(11, 1) = "fldKodDepot"
        Arr_Table(12, 0) = "tblSprDop" : Arr_Table(12, 1) = "fldKodAdd"
        Arr_Table(13, 0) = "tblSprDriver" : Arr_Table(13, 1) = "fldKodDriver"
        Arr_Table(14, 0) = "tblSprFirm" : Arr_Table(14, 1) = "fldKodFirm"
        Arr_Table(15, 0) = "tblSprLiquidate" : Arr_Table(15, 1) = "fldKodLiquidate"
        Arr_Table(16, 0) = "tblSprModel" : Arr_Table(16, 1) = "fldKodModel"
        Arr_Table(17, 0) = "tblSprPeople" : Arr_Table(17, 1) = "fldKodPeople"
        Arr_Table(18, 0) = "tblSprPlace" : Arr_Table(18, 1) = "fldKodPlace"
        Arr_Table(19, 0) = "tblSprPlacing" : Arr_Table(19, 1) = "fldKodPlacing"
        Arr_Table(20, 0) = "tblSprProgramms" : Arr_Table(20, 1) = "fldKodProgramm"
        Arr_Table(21, 0) = "tblSprService" : Arr_Table(21, 1) = "fldKodService"
        Arr_Table(22, 0) = "tblSprShop" : Arr_Table(22, 1) = "fldKodShop"
        Arr_Table(23, 0) = "tblSprState" : Arr_Table(23, 1) = "fldKodState"
        Arr_Table(24, 0) = "tblSprSupplier" : Arr_Table(24, 1) = "fldKodSupplier"
        Arr_Table(25, 0) = "tblSprType" : Arr_Table(25, 1) = "fldKodType"
        Arr_Table(26, 0) = "tblTypeOutlay" : Arr_Table(26, 1) = "fldKodTypeOutlay"
        '=========================================================
        Arr_TableInfo(0, 0) = "tblArrivalOutlay" : Arr_TableInfo(1, 0) = "Картотека поступлений товаров"
        '========================================================================================
        Arr_TableInfo(0, 1) = "fldKodArrivalOutlay" : Arr_TableInfo(1, 1) = "Код картотеки"
        ' Each table takes a band of three rows. The first row holds the table name in column 0
        ' and the field names from column 1 on. The second row holds the table caption and the
        ' field captions at the same columns. The third row holds an optional code for each field.
        ' A field's column must be the same in all three rows.
        Arr_TableInfo(0, 2) = "fldKodTypeOutlay" : Arr_TableInfo(1, 2) = "Код типа товаров"
        ' tblArrivalOutlay is the first band, rows 0 to 2, and its fields run from column 1 to
        ' column 36. Its key fldKodArrivalOutlay is the same field that Arr_Table(0, 1) names.
        Arr_TableInfo(0, 3) = "fldKodModelOutlay" : Arr_TableInfo(1, 3) = "Код модели товаров"
        Arr_TableInfo(0, 4) = "fldKodSupplier" : Arr_TableInfo(1, 4) = "Код поставщика"
        Arr_TableInfo(0, 5) = "fldBillNom" : Arr_TableInfo(1, 5) = "Номер счёта"
        Arr_TableInfo(0, 6) = "fldBillDate" : Arr_TableInfo(1, 6) = "Дата счёта"
        Arr_TableInfo(0, 7) = "fldPayNom" : Arr_TableInfo(1, 7) = "Номер платёжки"
        Arr_TableInfo(0, 8) = "fldPayDate" : Arr_TableInfo(1, 8) = "Дата платёжки"
        Arr_TableInfo(0, 9) = "fldWayBillNom" : Arr_TableInfo(1, 9) = "Номер накладной"
        Arr_TableInfo(0, 10) = "fldWayBillDate" : Arr_TableInfo(1, 10) = "Дата накладной"
        ' The code in the third row is "1" on date fields, "2" on amounts, rates and counts, and
        ' "3" on yes/no fields. Fields without a code have no value in that row.
        Arr_TableInfo(0, 11) = "fldPrice" : Arr_TableInfo(1, 11) = "Цена товаров" : Arr_TableInfo(2, 11) = "2"
        Arr_TableInfo(0, 12) = "fldKodEdizm" : Arr_TableInfo(1, 12) = "Код единицы измерения"
        Arr_TableInfo(0, 13) = "fldQuantity" : Arr_TableInfo(1, 13) = "Количество товаров" : Arr_TableInfo(2, 13) = "2"
        Arr_TableInfo(0, 14) = "fldSum" : Arr_TableInfo(1, 14) = "Сумма" : Arr_TableInfo(2, 14) = "2"
        Arr_TableInfo(0, 15) = "fldDate" : Arr_TableInfo(1, 15) = "Дата поступления товаров" : Arr_TableInfo(2, 15) = "1"

        ' Several fields here share their names with the keys of other bands. fldKodDepot matches
        ' the tblSprDepot band at row 33, fldKodSupplier the supplier band at 72, fldKodEdizm the
        ' unit band at 9, fldKodTypeOutlay the band at 78, and fldKodModelOutlay the band at 18.
        Arr_TableInfo(0, 16) = "fldKodDepot" : Arr_TableInfo(1, 16) = "Код склада"
        Arr_TableInfo(0, 17) = "fldOperator" : Arr_TableInfo(1, 17) = "Оператор"
        Arr_TableInfo(0, 18) = "fldNote" : Arr_TableInfo(1, 18) = "Примечание"
        Arr_TableInfo(0, 19) = "fldRest" : Arr_TableInfo(1, 19) = "Остаток в картотеке" : Arr_TableInfo(2, 19) = "2"
        '----------------------------------------------------------------------------------------------------------
        Arr_TableInfo(0, 20) = "fldCourseU" : Arr_TableInfo(1, 20) = "Курс валюты" : Arr_TableInfo(2, 20) = "2"
        Arr_TableInfo(0, 21) = "fldPriceU" : Arr_TableInfo(1, 21) = "Цена в валюте" : Arr_TableInfo(2, 21) = "2"
        Arr_TableInfo(0, 22) = "fldKodPayer" : Arr_TableInfo(1, 22) = "Код плательщика"
        Arr_TableInfo(0, 23) = "fldKodAdd" : Arr_TableInfo(1, 23) = "Код дополнения"
        '-----------------------------------------------------------------------------------------------------------
        Arr_TableInfo(0, 24) = "fldKOName" : Arr_TableInfo(1, 24) = "Договор"
        Arr_TableInfo(0, 25) = "fldKONDog" : Arr_TableInfo(1, 25) = "Номер договора"
        Arr_TableInfo(0, 26) = "fldKODateDog" : Arr_TableInfo(1, 26) = "Дата договора" : Arr_TableInfo(2, 26) = "1"

        Arr_TableInfo(0, 27) = "fldKONP" : Arr_TableInfo(1, 27) = "НП %" : Arr_TableInfo(2, 27) = "2"
        Arr_TableInfo(0, 28) = "fldKOA" : Arr_TableInfo(1, 28) = "Акциз %" : Arr_TableInfo(2, 28) = "2"
        Arr_TableInfo(0, 29) = "fldKONDS" : Arr_TableInfo(1, 29) = "НДС %" : Arr_TableInfo(2, 29) = "2"

        Arr_TableInfo(0, 30) = "fldKOCountry" : Arr_TableInfo(1, 30) = "Страна происхождения"

        Arr_TableInfo(0, 31) = "fldKONGtd" : Arr_TableInfo(1, 31) = "Номер ГТД"
        Arr_TableInfo(0, 32) = "fldKOBillNom" : Arr_TableInfo(1, 32) = "Номер счёта"
        Arr_TableInfo(0, 33) = "fldKOBillDate" : Arr_TableInfo(1, 33) = "Дата счёта" : Arr_TableInfo(2, 33) = "1"

        Arr_TableInfo(0, 34) = "fldKONote" : Arr_TableInfo(1, 34) = "Примечание"
        '------------------------------------------------------------------------------------------------------------
        Arr_TableInfo(0, 35) = "fldPrice2" : Arr_TableInfo(1, 35) = "Цена 1" : Arr_TableInfo(2, 35) = "2"
        Arr_TableInfo(0, 36) = "fldPrice3" : Arr_TableInfo(1, 36) = "Цена 2" : Arr_TableInfo(2, 36) = "2"
        '=========================================================
        Arr_TableInfo(3, 0) = "tblDevice" : Arr_TableInfo(4, 0) = "Таблица устройств"

        ' tblDevice sits at index 1 in Arr_Table, so its band starts at row 3 * 1 = 3 and takes
        ' rows 3 to 5. As in every band, column 1 holds the key, here fldKodDevice.
        Arr_TableInfo(3, 1) = "fldKodDevice" : Arr_TableInfo(4, 1) = "Код устройства"
        Arr_TableInfo(3, 2) = "fldKodPlace" : Arr_TableInfo(4, 2) = "Код рабочего места"
        Arr_TableInfo(3, 3) = "fldKodPeople" : Arr_TableInfo(4, 3) = "Код сотрудника"

        ' fldKodType and fldKodModel here, and fldKodState and fldKodDriver below, share their
        ' names with the keys of the type, model, state and driver bands at rows 75, 48, 69 and
        ' 39.
        Arr_TableInfo(3, 4) = "fldKodType" : Arr_TableInfo(4, 4) = "Код типа устройства"
        Arr_TableInfo(3, 5) = "fldKodModel" : Arr_TableInfo(4, 5) = "Код модели устройства"

        Arr_TableInfo(3, 6) = "fldKodSupplier" : Arr_TableInfo(4, 6) = "Код поставщика"
        Arr_TableInfo(3, 7) = "fldSerNom" : Arr_TableInfo(4, 7) = "Серийный номер"
        Arr_TableInfo(3, 8) = "fldInvNom" : Arr_TableInfo(4, 8) = "Инвентарный номер"
        Arr_TableInfo(3, 9) = "fldWayBillNom" : Arr_TableInfo(4, 9) = "Номер накладной"
        Arr_TableInfo(3, 10) = "fldWayBillDate" : Arr_TableInfo(4, 10) = "Дата накладной"
        Arr_TableInfo(3, 11) = "fldBillNom" : Arr_TableInfo(4, 11) = "Номер счёта"
        Arr_TableInfo(3, 12) = "fldBillDate" : Arr_TableInfo(4, 12) = "Дата счёта"
        Arr_TableInfo(3, 13) = "fldPayNom" : Arr_TableInfo(4, 13) = "Номер платёжки"
        Arr_TableInfo(3, 14) = "fldPayDate" : Arr_TableInfo(4, 14) = "Дата платёжки"
        Arr_TableInfo(3, 15) = "fldGarNom" : Arr_TableInfo(4, 15) = "Номер гарантийного талона"
        Arr_TableInfo(3, 16) = "fldGarDate" : Arr_TableInfo(4, 16) = "Дата гарантийного талона"
        Arr_TableInfo(3, 17) = "fldGarPeriod" : Arr_TableInfo(4, 17) = "Срок гарантии"
        Arr_TableInfo(3, 18) = "fldGarTo" : Arr_TableInfo(4, 18) = "Дата окончания гарантии"
        ' In the tblDevice band the codes sit in row 5, two rows below the band start of 3.
        Arr_TableInfo(3, 19) = "fldPrice" : Arr_TableInfo(4, 19) = "Цена устройства" : Arr_TableInfo(5, 19) = "2"
        Arr_TableInfo(3, 20) = "fldKodState" : Arr_TableInfo(4, 20) = "Код состояния"
        Arr_TableInfo(3, 21) = "fldKodDriver" : Arr_TableInfo(4, 21) = "Код драйвера"
        Arr_TableInfo(3, 22) = "fldMakeDate" : Arr_TableInfo(4, 22) = "Дата изготовления устройства"
        Arr_TableInfo(3, 23) = "fldLiquidate" : Arr_TableInfo(4, 23) = "Дата ликвидации устройства"
        Arr_TableInfo(3, 24) = "fldKodLiquidate" : Arr_TableInfo(4, 24) = "Код ликвидации"
        Arr_TableInfo(3, 25) = "fldDatePlacing" : Arr_TableInfo(4, 25) = "Дата установки устройства" : Arr_TableInfo(5, 25) = "1"
        Arr_TableInfo(3, 26) = "fldFioPlacing" : Arr_TableInfo(4, 26) = "Кто устанавливал"
        Arr_TableInfo(3, 27) = "fldKodPlacing" : Arr_TableInfo(4, 27) = "Код причины установки"
        Arr_TableInfo(3, 28) = "fldProf" : Arr_TableInfo(4, 28) = "Периодичность профилактики"
        Arr_TableInfo(3, 29) = "fldHistoryProf" : Arr_TableInfo(4, 29) = "История профилактики" : Arr_TableInfo(5, 29) = "3"
        Arr_TableInfo(3, 30) = "fldHistoryMove" : Arr_TableInfo(4, 30) = "Вести историю перемещений" : Arr_TableInfo(5, 30) = "3"
        Arr_TableInfo(3, 31) = "fldKodDevice1" : Arr_TableInfo(4, 31) = "Код контейнера"
        Arr_TableInfo(3, 32) = "fldKodDepot" : Arr_TableInfo(4, 32) = "Код склада"
        Arr_TableInfo(3, 33) = "fldOperator" : Arr_TableInfo(4, 33) = "Оператор"
        Arr_TableInfo(3, 34) = "fldNote" : Arr_TableInfo(4, 34) = "Примечание"
        Arr_TableInfo(3, 35) = "fldDatePost" : Arr_TableInfo(4, 35) = "Дата поступления" : Arr_TableInfo(5, 35) = "1"
        Arr_TableInfo(3, 36) = "fldKompl" : Arr_TableInfo(4, 36) = "Содержит комплектующие" : Arr_TableInfo(5, 36) = "3"
        Arr_TableInfo(3, 37) = "fldRas" : Arr_TableInfo(4, 37) = "Допускает товары" : Arr_TableInfo(5, 37) = "3"

        Arr_TableInfo(3, 37) = "fldKodAdd" : Arr_TableInfo(4, 37) = "Дополнения"
        Arr_TableInfo(3, 38) = "fldCourseU" : Arr_TableInfo(4, 38) = "Курс валюты" : Arr_TableInfo(5, 38) = "2"
        Arr_TableInfo(3, 39) = "fldPriceU" : Arr_TableInfo(4, 39) = "Цена в валюте" : Arr_TableInfo(5, 39) = "2"
        Arr_TableInfo(3, 40) = "fldKodPayer" : Arr_TableInfo(4, 40) = "Код плательщика"
        Arr_TableInfo(3, 41) = "fldKodAdd" : Arr_TableInfo(4, 41) = "Код дополнения"
        Arr_TableInfo(3, 42) = "fldKodMol" : Arr_TableInfo(4, 42) = "Код ответственного лица"
        Arr_TableInfo(3, 43) = "fldKodServicePeople" : Arr_TableInfo(4, 43) = "Код специалиста по обслуживанию"
        Arr_TableInfo(3, 44) = "fldDateInput" : Arr_TableInfo(4, 44) = "Дата ввода в эксплуатацию" : Arr_TableInfo(5, 44) = "1"
        Arr_TableInfo(3, 45) = "fldServiceLife" : Arr_TableInfo(4, 45) = "Срок службы (годы)" : Arr_TableInfo(5, 45) = "2"
        Arr_TableInfo(3, 46) = "fldOKFO" : Arr_TableInfo(4, 46) = "Код по ОКФО"
        Arr_TableInfo(3, 47) = "fldPasport" : Arr_TableInfo(4, 47) = "Паспорт №"
        Arr_TableInfo(3, 48) = "fldAmortization" : Arr_TableInfo(4, 48) = "Норма амортизации (%)" : Arr_TableInfo(5, 48) = "2"
        Arr_TableInfo(3, 49) = "fldPrice2" : Arr_TableInfo(4, 49) = "Стоимость 1" : Arr_TableInfo(5, 49) = "2"
        Arr_TableInfo(3, 50) = "fldPrice3" : Arr_TableInfo(4, 50) = "Стоимость 2" : Arr_TableInfo(5, 50) = "2"
        Arr_TableInfo(3, 51) = "fldIzn" : Arr_TableInfo(4, 51) = "Износ (%)" : Arr_TableInfo(5, 51) = "2"
        Arr_TableInfo(3, 52) = "fldKodFirm" : Arr_TableInfo(4, 52) = "Код организации"
        Arr_TableInfo(3, 53) = "fldKodShop" : Arr_TableInfo(4, 53) = "Код подразделения"
        Arr_TableInfo(3, 54) = "fldKodSite" : Arr_TableInfo(4, 54) = "Код отдела"
        Arr_TableInfo(3, 55) = "fldOName" : Arr_TableInfo(4, 55) = "Договор"
        Arr_TableInfo(3, 56) = "fldONDog" : Arr_TableInfo(4, 56) = "Номер договора"
        Arr_TableInfo(3, 57) = "fldODateDog" : Arr_TableInfo(4, 57) = "Дата договора" : Arr_TableInfo(5, 57) = "1"

        Arr_TableInfo(3, 58) = "fldONP" : Arr_TableInfo(4, 58) = "НП %" : Arr_TableInfo(5, 58) = "2"
        Arr_TableInfo(3, 59) = "fldOA" : Arr_TableInfo(4, 59) = "Акциз %" : Arr_TableInfo(5, 59) = "2"
        Arr_TableInfo(3, 60) = "fldONDS" : Arr_TableInfo(4, 60) = "НДС %" : Arr_TableInfo(5, 60) = "2"
        Arr_TableInfo(3, 61) = "fldOCountry" : Arr_TableInfo(4, 61) = "Страна происхождения"

        Arr_TableInfo(3, 62) = "fldONGtd" : Arr_TableInfo(4, 62) = "Номер ГТД"

        Arr_TableInfo(3, 63) = "fldOBillNom" : Arr_TableInfo(4, 63) = "Номер счёта"
        Arr_TableInfo(3, 64) = "fldOBillDate" : Arr_TableInfo(4, 64) = "Дата счёта" : Arr_TableInfo(5, 64) = "1"

        ' tblDevice uses columns up to 65, the widest band, so Arr_TableInfo needs at least 66
        ' columns.
        Arr_TableInfo(3, 65) = "fldONote" : Arr_TableInfo(4, 65) = "Примечание"
        '=========================================================
        Arr_TableInfo(6, 0) = "tblDomain" : Arr_TableInfo(7, 0) = "Домены"
        ' tblDomain, index 2 in Arr_Table, fills rows 6 and 7. None of its six fields has a code,
        ' so row 8 gets no values here. Its key fldKodDomain is also a field of the people and
        ' place bands.
        Arr_TableInfo(6, 1) = "fldKodDomain" : Arr_TableInfo(7, 1) = "Код домена"
        Arr_TableInfo(6, 2) = "fldName" : Arr_TableInfo(7, 2) = "Наименование"
        Arr_TableInfo(6, 3) = "fldAdmName" : Arr_TableInfo(7, 3) = "Администратор"
        Arr_TableInfo(6, 4) = "fldContr" : Arr_TableInfo(7, 4) = "Контроллер домена"
        Arr_TableInfo(6, 5) = "fldOperator" : Arr_TableInfo(7, 5) = "Оператор"
        Arr_TableInfo(6, 6) = "fldNote" : Arr_TableInfo(7, 6) = "Примечание"
        '------------------------------------------------------------
        Arr_TableInfo(9, 0) = "tblEdizm" : Arr_TableInfo(10, 0) = "Единицы измерения"
        ' tblEdizm takes rows 9 to 11 with four fields and no codes. Its key fldKodEdizm also
        ' appears in the arrival, model-outlay and model bands.
        Arr_TableInfo(9, 1) = "fldKodEdizm" : Arr_TableInfo(10, 1) = "Код единицы измерения"
        Arr_TableInfo(9, 2) = "fldName" : Arr_TableInfo(10, 2) = "Название единицы измерения"
        Arr_TableInfo(9, 3) = "fldOperator" : Arr_TableInfo(10, 3) = "Оператор"
        Arr_TableInfo(9, 4) = "fldNote" : Arr_TableInfo(10, 4) = "Примечание"
        '-------------------------------------------------------------
        Arr_TableInfo(12, 0) = "tblHistoryMove" : Arr_TableInfo(13, 0) = "История перемещений устройств"
        ' tblHistoryMove takes rows 12 to 14. The only coded field is fldDatePlacing in column 8,
        ' marked as a date in row 14.
        Arr_TableInfo(12, 1) = "fldKodMove" : Arr_TableInfo(13, 1) = "Код"
        Arr_TableInfo(12, 2) = "fldKodDepot" : Arr_TableInfo(13, 2) = "Код склада"
        Arr_TableInfo(12, 3) = "fldKodPlace" : Arr_TableInfo(13, 3) = "Код рабочего места"
        Arr_TableInfo(12, 4) = "fldKodPeople" : Arr_TableInfo(13, 4) = "Код сотрудника"
        Arr_TableInfo(12, 5) = "fldKodFirm" : Arr_TableInfo(13, 5) = "Код фирмы"
        Arr_TableInfo(12, 6) = "fldKodShop" : Arr_TableInfo(13, 6) = "Код подразделения"
        Arr_TableInfo(12, 7) = "fldKodSite" : Arr_TableInfo(13, 7) = "Код отдела"
        Arr_TableInfo(12, 8) = "fldDatePlacing" : Arr_TableInfo(13, 8) = "Дата установки" : Arr_TableInfo(14, 8) = "1"
        Arr_TableInfo(12, 9) = "fldKodState" : Arr_TableInfo(13, 9) = "Код состояния"
        Arr_TableInfo(12, 10) = "fldFioPlacing" : Arr_TableInfo(13, 10) = "Кто устанавливал"
        Arr_TableInfo(12, 11) = "fldKodPlacing" : Arr_TableInfo(13, 11) = "Код причины"
        Arr_TableInfo(12, 12) = "fldKodDevice" : Arr_TableInfo(13, 12) = "Код устройства"
        Arr_TableInfo(12, 13) = "fldOperator" : Arr_TableInfo(13, 13) = "Оператор"
        Arr_TableInfo(12, 14) = "fldNote" : Arr_TableInfo(13, 15) = "Примечание"
        '---------------------------------------------------------------------------
        Arr_TableInfo(15, 0) = "tblHistoryService" : Arr_TableInfo(16, 0) = "История обслуживания"
        ' tblHistoryService takes rows 15 to 17, with fldD1 and fldD2 marked as dates in row 17.
        ' fldKodPlan shares its name with the key of the tblPlanService band at row 87, and
        ' fldKodService with the key of the band at 63.
        Arr_TableInfo(15, 1) = "fldKodHistory" : Arr_TableInfo(16, 1) = "Код"
        Arr_TableInfo(15, 2) = "fldD1" : Arr_TableInfo(16, 2) = "Дата начала работ" : Arr_TableInfo(17, 2) = "1"
        Arr_TableInfo(15, 3) = "fldD2" : Arr_TableInfo(16, 3) = "Дата окончания работ" : Arr_TableInfo(17, 3) = "1"
        Arr_TableInfo(15, 4) = "fldKodService" : Arr_TableInfo(16, 4) = "Код вида обслуживания"
        Arr_TableInfo(15, 5) = "fldOperator" : Arr_TableInfo(16, 5) = "Оператор"
        Arr_TableInfo(15, 6) = "fldNote" : Arr_TableInfo(16, 6) = "Примечание"
        Arr_TableInfo(15, 7) = "fldHar" : Arr_TableInfo(16, 7) = "Характеристика"
        Arr_TableInfo(15, 8) = "fldKodDevice" : Arr_TableInfo(16, 8) = "Код устройства"
        Arr_TableInfo(15, 9) = "fldKodPlan" : Arr_TableInfo(16, 9) = "Код плановых работ"
        Arr_TableInfo(15, 10) = "fldOperator1" : Arr_TableInfo(16, 10) = "Другой исполнитель"
        Arr_TableInfo(15, 11) = "fldPrice" : Arr_TableInfo(16, 11) = "Стоимость работ"
        Arr_TableInfo(15, 12) = "fldPay1" : Arr_TableInfo(16, 12) = "Зар. плата"
        '---------------------------------------------------------------------------
        Arr_TableInfo(18, 0) = "tblModelOutlay" : Arr_TableInfo(19, 0) = "Виды товаров"
        ' tblModelOutlay takes rows 18 to 20 and has no codes. fldKodCorp matches the key of the
        ' manufacturer band at row 30, and fldKodTypeOutlay the key of the band at 78.
        Arr_TableInfo(18, 1) = "fldKodModelOutlay" : Arr_TableInfo(19, 1) = "Код вида товаров"
        Arr_TableInfo(18, 2) = "fldKodTypeOutlay" : Arr_TableInfo(19, 2) = "Код типа товаров"
        Arr_TableInfo(18, 3) = "fldNameModelOutlay" : Arr_TableInfo(19, 3) = "Наименование вида товаров"
        Arr_TableInfo(18, 4) = "fldKodCorp" : Arr_TableInfo(19, 4) = "Код производителя"
        Arr_TableInfo(18, 5) = "fldOperator" : Arr_TableInfo(19, 5) = "Оператор"
        Arr_TableInfo(18, 6) = "fldNote" : Arr_TableInfo(19, 6) = "Примечание"
        Arr_TableInfo(18, 7) = "fldKodEdizm" : Arr_TableInfo(19, 7) = "Код единицы измерения"
        '---------------------------------------------------------------------------
        Arr_TableInfo(21, 0) = "tblMotionOutlay" : Arr_TableInfo(22, 0) = "Движение товаров"
        ' tblMotionOutlay takes rows 21 to 23. fldDateMotion is coded as a date, while the
        ' quantity, sum and the two price fields in columns 12 and 13 are coded "2".
        ' fldKodArrivalOutlay matches the key of the first band.
        Arr_TableInfo(21, 1) = "fldKodMotion" : Arr_TableInfo(22, 1) = "Код движения"
        Arr_TableInfo(21, 2) = "fldKodArrivalOutlay" : Arr_TableInfo(22, 2) = "Код картотеки поступлений"
        Arr_TableInfo(21, 3) = "fldDateMotion" : Arr_TableInfo(22, 3) = "Дата движения" : Arr_TableInfo(23, 3) = "1"
        Arr_TableInfo(21, 4) = "fldKodPlace" : Arr_TableInfo(22, 4) = "Код рабочего места"
        Arr_TableInfo(21, 5) = "fldKodDevice" : Arr_TableInfo(22, 5) = "Код устройства"
        Arr_TableInfo(21, 6) = "fldKodPeople" : Arr_TableInfo(22, 6) = "Код сотрудника"
        Arr_TableInfo(21, 7) = "fldKodDepot" : Arr_TableInfo(22, 7) = "Код склада"
        Arr_TableInfo(21, 8) = "fldQMotion" : Arr_TableInfo(22, 8) = "Количество" : Arr_TableInfo(23, 8) = "2"
        Arr_TableInfo(21, 9) = "fldOperator" : Arr_TableInfo(22, 9) = "Оператор"
        Arr_TableInfo(21, 10) = "fldSMotion" : Arr_TableInfo(22, 10) = "Сумма" : Arr_TableInfo(23, 10) = "2"
        Arr_TableInfo(21, 11) = "fldNote" : Arr_TableInfo(22, 11) = "Примечание"
        '---------------------------------------------------------------------------
        Arr_TableInfo(21, 12) = "fldPrice2" : Arr_TableInfo(22, 12) = "Цена 1" : Arr_TableInfo(23, 12) = "2"
        Arr_TableInfo(21, 13) = "fldPrice3" : Arr_TableInfo(22, 13) = "Цена 2" : Arr_TableInfo(23, 13) = "2"
        '---------------------------------------------------------------------------
        Arr_TableInfo(24, 0) = "tblProgramms" : Arr_TableInfo(25, 0) = "Программное обеспечение"
        ' tblProgramms takes rows 24 to 26. fldKodProgramm matches the key of the software
        ' directory band at row 60, and fldKodMol the key of the band at row 81.
        Arr_TableInfo(24, 1) = "fldKodProg" : Arr_TableInfo(25, 1) = "Код"
        Arr_TableInfo(24, 2) = "fldDateSetup" : Arr_TableInfo(25, 2) = "Дата установки" : Arr_TableInfo(26, 2) = "1"
        Arr_TableInfo(24, 3) = "fldOperator" : Arr_TableInfo(25, 3) = "Оператор"
        Arr_TableInfo(24, 4) = "fldNote" : Arr_TableInfo(25, 4) = "Примечание"
        Arr_TableInfo(24, 5) = "fldKodPlace" : Arr_TableInfo(25, 5) = "Код рабочего места"
        Arr_TableInfo(24, 6) = "fldKodPeople" : Arr_TableInfo(25, 6) = "Код сотрудника"
        Arr_TableInfo(24, 7) = "fldKodProgramm" : Arr_TableInfo(25, 7) = "Код программы"
        Arr_TableInfo(24, 8) = "fldInvNom" : Arr_TableInfo(25, 8) = "Инвентарный номер"
        Arr_TableInfo(24, 9) = "fldPrice" : Arr_TableInfo(25, 9) = "Стоимость" : Arr_TableInfo(26, 9) = "2"
        Arr_TableInfo(24, 10) = "fldPrice1" : Arr_TableInfo(25, 10) = "Стоимость1" : Arr_TableInfo(26, 10) = "2"
        Arr_TableInfo(24, 11) = "fldKodSupplier" : Arr_TableInfo(25, 11) = "Код поставщика"
        Arr_TableInfo(24, 12) = "fldKodMol" : Arr_TableInfo(25, 12) = "Код ответственного лица"
        Arr_TableInfo(24, 13) = "fldBillNom" : Arr_TableInfo(25, 13) = "Номер счета"
        Arr_TableInfo(24, 14) = "fldBillDate" : Arr_TableInfo(25, 14) = "Дата счета"
        Arr_TableInfo(24, 15) = "fldCourseU" : Arr_TableInfo(25, 15) = "Курс У.Е." : Arr_TableInfo(26, 15) = "2"
        Arr_TableInfo(24, 16) = "fldPriceU" : Arr_TableInfo(25, 16) = "Стоимость в У.Е." : Arr_TableInfo(26, 16) = "2"
        '---------------------------------------------------------------------------
        Arr_TableInfo(27, 0) = "tblSite" : Arr_TableInfo(28, 0) = "Отделы"
        ' tblSite takes rows 27 to 29 with twelve fields and no codes. fldKodFirm and fldKodShop
        ' match the keys of the bands at rows 42 and 66.
        Arr_TableInfo(27, 1) = "fldKodSite" : Arr_TableInfo(28, 1) = "Код"
        Arr_TableInfo(27, 2) = "fldNameSite" : Arr_TableInfo(28, 2) = "Наименование отдела"
        Arr_TableInfo(27, 3) = "fldAdr" : Arr_TableInfo(28, 3) = "Расположение"
        Arr_TableInfo(27, 4) = "fldPhone" : Arr_TableInfo(28, 4) = "Телефон"
        Arr_TableInfo(27, 5) = "fldEmail" : Arr_TableInfo(28, 5) = "E_Mail"
        Arr_TableInfo(27, 6) = "fldKodBoss" : Arr_TableInfo(28, 6) = "Руководитель"
        Arr_TableInfo(27, 7) = "fldOperator" : Arr_TableInfo(28, 7) = "Оператор"
        Arr_TableInfo(27, 8) = "fldNote" : Arr_TableInfo(28, 8) = "Примечание"
        Arr_TableInfo(27, 9) = "fldKodFirm" : Arr_TableInfo(28, 9) = "Код организации"
        Arr_TableInfo(27, 10) = "fldKodShop" : Arr_TableInfo(28, 10) = "Код подразделения"
        Arr_TableInfo(27, 11) = "fldFax" : Arr_TableInfo(28, 11) = "Факс"
        Arr_TableInfo(27, 12) = "fldUAdr" : Arr_TableInfo(28, 12) = "Юридический адрес"
        '----------------------------------------------------------
        Arr_TableInfo(30, 0) = "tblSprCorp" : Arr_TableInfo(31, 0) = "Производители"
        ' tblSprCorp takes rows 30 to 32 with five fields. Its key fldKodCorp is the code used by
        ' the model, model-outlay, software and license bands.
        Arr_TableInfo(30, 1) = "fldKodCorp" : Arr_TableInfo(31, 1) = "Код"
        Arr_TableInfo(30, 2) = "fldName" : Arr_TableInfo(31, 2) = "Наименование"
        Arr_TableInfo(30, 3) = "fldWww" : Arr_TableInfo(31, 3) = "Адрес сайта"
        Arr_TableInfo(30, 4) = "fldNote" : Arr_TableInfo(31, 4) = "Примечание"
        Arr_TableInfo(30, 5) = "fldOperator" : Arr_TableInfo(31, 5) = "Оператор"
        '------------------------------------------------------------------------------
        Arr_TableInfo(33, 0) = "tblSprDepot" : Arr_TableInfo(34, 0) = "Список складов"
        ' tblSprDepot takes rows 33 to 35. The default-depot query in start reads fldKodDepot
        ' ordered by fldName, and both fields are listed here in columns 1 and 2.
        Arr_TableInfo(33, 1) = "fldKodDepot" : Arr_TableInfo(34, 1) = "Код склада"
        Arr_TableInfo(33, 2) = "fldName" : Arr_TableInfo(34, 2) = "Наименование"
        Arr_TableInfo(33, 3) = "fldAdr" : Arr_TableInfo(34, 3) = "Расположение"
        Arr_TableInfo(33, 4) = "fldFio" : Arr_TableInfo(34, 4) = "Ответственный сотрудник"

        Arr_TableInfo(33, 5) = "fldOperator" : Arr_TableInfo(34, 5) = "Оператор"
        Arr_TableInfo(33, 6) = "fldNote" : Arr_TableInfo(34, 6) = "Примечание"
        '-----------------------------------------------------------------------------
        Arr_TableInfo(36, 0) = "tblSprDop" : Arr_TableInfo(37, 0) = "Дополнения"
        Arr_TableInfo(36, 1) = "fldKodAdd" : Arr_TableInfo(37, 1) = "Код"
        Arr_TableInfo(36, 2) = "fldOperator" : Arr_TableInfo(37, 2) = "Оператор"
        Arr_TableInfo(36, 3) = "fldNote" : Arr_TableInfo(37, 3) = "Примечание"
        Arr_TableInfo(36, 3) = "fldNameDop" : Arr_TableInfo(37, 3) = "Наименование"
        '-----------------------------------------------------------------------------
        Arr_TableInfo(39, 0) = "tblSprDriver" : Arr_TableInfo(40, 0) = "Характеристики драйверов"
        ' tblSprDriver takes rows 39 to 41 with four fields. It holds the same fields as the
        ' liquidation, placing and state bands at 45, 57 and 69, each under its own key.
        Arr_TableInfo(39, 1) = "fldKodDriver" : Arr_TableInfo(40, 1) = "Код"
        Arr_TableInfo(39, 2) = "fldName" : Arr_TableInfo(40, 2) = "Наименование"
        Arr_TableInfo(39, 3) = "fldOperator" : Arr_TableInfo(40, 3) = "Оператор"
        Arr_TableInfo(39, 4) = "fldNote" : Arr_TableInfo(40, 4) = "Примечание"
        '------------------------------------------------------------------------------
        Arr_TableInfo(42, 0) = "tblSprFirm" : Arr_TableInfo(43, 0) = "Организации"
        ' tblSprFirm takes rows 42 to 44 with 21 fields. Only fldRegDate in column 10, a date, and
        ' fldCount in column 16, a count, carry codes in row 44.
        Arr_TableInfo(42, 1) = "fldKodFirm" : Arr_TableInfo(43, 1) = "Код"
        Arr_TableInfo(42, 2) = "fldName" : Arr_TableInfo(43, 2) = "Наименование"
        Arr_TableInfo(42, 3) = "fldAdr" : Arr_TableInfo(43, 3) = "Расположение"
        Arr_TableInfo(42, 4) = "fldPhone" : Arr_TableInfo(43, 4) = "Телефон"
        Arr_TableInfo(42, 5) = "fldEmail" : Arr_TableInfo(43, 5) = "E-Mail"
        Arr_TableInfo(42, 6) = "fldNote" : Arr_TableInfo(43, 6) = "Примечание"
        Arr_TableInfo(42, 7) = "fldOperator" : Arr_TableInfo(43, 7) = "Оператор"
        Arr_TableInfo(42, 8) = "fldKodBoss" : Arr_TableInfo(43, 8) = "Руководитель"
        Arr_TableInfo(42, 9) = "fldFax" : Arr_TableInfo(43, 9) = "Факс"
        Arr_TableInfo(42, 10) = "fldRegDate" : Arr_TableInfo(43, 10) = "Дата регистрации" : Arr_TableInfo(44, 10) = "1"
        Arr_TableInfo(42, 11) = "fldUAdr" : Arr_TableInfo(43, 11) = "Юридический адрес"
        Arr_TableInfo(42, 12) = "fldINN" : Arr_TableInfo(43, 12) = "ИНН"
        Arr_TableInfo(42, 13) = "fldOKPO" : Arr_TableInfo(43, 13) = "ОКПО"
        Arr_TableInfo(42, 14) = "fldOKOHX" : Arr_TableInfo(43, 14) = "ОКОНХ"
        Arr_TableInfo(42, 15) = "fldKPP" : Arr_TableInfo(43, 15) = "КПП"
        Arr_TableInfo(42, 16) = "fldCount" : Arr_TableInfo(43, 16) = "Число сотрудников" : Arr_TableInfo(44, 16) = "2"

        Arr_TableInfo(42, 17) = "fldBank" : Arr_TableInfo(43, 17) = "Банк"
        Arr_TableInfo(42, 18) = "fldRS" : Arr_TableInfo(43, 18) = "Расчётный счёт"
        Arr_TableInfo(42, 19) = "fldBik" : Arr_TableInfo(43, 19) = "БИК"
        Arr_TableInfo(42, 20) = "fldKS" : Arr_TableInfo(43, 20) = "Корр. счёт"
        Arr_TableInfo(42, 21) = "fldBux" : Arr_TableInfo(43, 21) = "Главный бухгалтер"
        '-----------------------------------------------------------------------------
        Arr_TableInfo(45, 0) = "tblSprLiquidate" : Arr_TableInfo(46, 0) = "Причины ликвидации"
        Arr_TableInfo(45, 1) = "fldKodLiquidate" : Arr_TableInfo(46, 1) = "Код"
        Arr_TableInfo(45, 2) = "fldName" : Arr_TableInfo(46, 2) = "Наименование"
        Arr_TableInfo(45, 3) = "fldOperator" : Arr_TableInfo(46, 3) = "Оператор"
        Arr_TableInfo(45, 4) = "fldNote" : Arr_TableInfo(46, 4) = "Примечание"
        '-----------------------------------------------------------------------------
        Arr_TableInfo(48, 0) = "tblSprModel" : Arr_TableInfo(49, 0) = "Модели устройств"
        ' tblSprModel, index 16 in Arr_Table, takes rows 48 to 50 with eight fields and no codes.
        ' fldKodType and fldKodCorp match the keys of the type and manufacturer bands.
        Arr_TableInfo(48, 1) = "fldKodModel" : Arr_TableInfo(49, 1) = "Код модели"
        Arr_TableInfo(48, 2) = "fldKodType" : Arr_TableInfo(49, 2) = "Код типа"
        Arr_TableInfo(48, 3) = "fldNameModel" : Arr_TableInfo(49, 3) = "Наименование модели"
        Arr_TableInfo(48, 4) = "fldKodCorp" : Arr_TableInfo(49, 4) = "Код производителя"
        Arr_TableInfo(48, 5) = "fldOperator" : Arr_TableInfo(49, 5) = "Оператор"
        Arr_TableInfo(48, 6) = "fldNote" : Arr_TableInfo(49, 6) = "Примечание"
        Arr_TableInfo(48, 7) = "fldKodEdizm" : Arr_TableInfo(49, 7) = "Код единицы измерения"
        Arr_TableInfo(48, 8) = "fldCapacity" : Arr_TableInfo(49, 8) = "Ёмкость"
        '--------------------------------------------------------------------
        Arr_TableInfo(51, 0) = "tblSprPeople" : Arr_TableInfo(52, 0) = "Картотека сотрудников"
        ' tblSprPeople takes rows 51 to 53 with fields in columns 1 to 40. The yes/no fields,
        ' including fldSex, are coded "3" in row 53. fldKodNation, fldKodNationality,
        ' fldKodFamilyStatus and fldKodEducation share their names with the keys of the bands at
        ' rows 120, 141, 144 and 156.
        Arr_TableInfo(51, 1) = "fldKodPeople" : Arr_TableInfo(52, 1) = "Код сотрудника"
        Arr_TableInfo(51, 2) = "fldKodFirm" : Arr_TableInfo(52, 2) = "Код организации"
        Arr_TableInfo(51, 3) = "fldKodShop" : Arr_TableInfo(52, 3) = "Код подразделения"
        Arr_TableInfo(51, 4) = "fldKodSite" : Arr_TableInfo(52, 4) = "Код отдела"
        Arr_TableInfo(51, 5) = "fldFio" : Arr_TableInfo(52, 5) = "ФИО сотрудника"
        Arr_TableInfo(51, 6) = "fldTn" : Arr_TableInfo(52, 6) = "Табельный номер"
        Arr_TableInfo(51, 7) = "fldAdr" : Arr_TableInfo(52, 7) = "Расположение"
        Arr_TableInfo(51, 8) = "fldNetName" : Arr_TableInfo(52, 8) = "Сетевое имя"
        Arr_TableInfo(51, 9) = "fldPhone" : Arr_TableInfo(52, 9) = "Телефон"
        Arr_TableInfo(51, 10) = "fldKodDomain" : Arr_TableInfo(52, 10) = "Код домена"
        Arr_TableInfo(51, 11) = "fldOperator" : Arr_TableInfo(52, 11) = "Оператор"
        Arr_TableInfo(51, 12) = "fldNote" : Arr_TableInfo(52, 12) = "Примечание"
        Arr_TableInfo(51, 13) = "fldDol" : Arr_TableInfo(52, 13) = "Должность"

        Arr_TableInfo(51, 14) = "fldKodPlace" : Arr_TableInfo(52, 14) = "Код рабочего места"
        Arr_TableInfo(51, 15) = "fldDateUv" : Arr_TableInfo(52, 15) = "Дата увольнения"
        Arr_TableInfo(51, 16) = "fldSerP" : Arr_TableInfo(52, 16) = "Серия паспорта"
        Arr_TableInfo(51, 17) = "fldNP" : Arr_TableInfo(52, 17) = "Номер паспорта"
        Arr_TableInfo(51, 18) = "fldNv" : Arr_TableInfo(52, 18) = "Паспорт выдан"
        Arr_TableInfo(51, 19) = "fldDateV" : Arr_TableInfo(52, 19) = "Дата выдачи"
        Arr_TableInfo(51, 20) = "fldInnS" : Arr_TableInfo(52, 20) = "ИНН"
        Arr_TableInfo(51, 21) = "fldOm" : Arr_TableInfo(52, 21) = "Основное место работы" : Arr_TableInfo(53, 21) = "3"
        Arr_TableInfo(51, 22) = "fldSm" : Arr_TableInfo(52, 22) = "Совместительство" : Arr_TableInfo(53, 22) = "3"
        Arr_TableInfo(51, 23) = "fldDm" : Arr_TableInfo(52, 23) = "Работа по договору" : Arr_TableInfo(53, 23) = "3"
        Arr_TableInfo(51, 24) = "fldSot" : Arr_TableInfo(52, 24) = "Мобильный"
        Arr_TableInfo(51, 25) = "fldPad" : Arr_TableInfo(52, 25) = "Пейджер"
        Arr_TableInfo(51, 26) = "fldFaxS" : Arr_TableInfo(52, 26) = "Факс"
        Arr_TableInfo(51, 27) = "fldEMailS" : Arr_TableInfo(52, 27) = "E_Mail"
        Arr_TableInfo(51, 28) = "fldAddNetName" : Arr_TableInfo(52, 28) = "Дополнительные сетевые имена"
        Arr_TableInfo(51, 29) = "fldE" : Arr_TableInfo(52, 29) = "Учитывать при общем импорте" : Arr_TableInfo(53, 29) = "3"
        '------------------------------------------------------------------------------------------------------------------
        Arr_TableInfo(51, 30) = "fldKodNation" : Arr_TableInfo(52, 30) = "Код национальности"
        Arr_TableInfo(51, 31) = "fldDateBirth" : Arr_TableInfo(52, 31) = "Дата рождения"
        Arr_TableInfo(51, 32) = "fldSex" : Arr_TableInfo(52, 32) = "Пол" : Arr_TableInfo(53, 32) = "3"

        Arr_TableInfo(51, 33) = "fldInternet" : Arr_TableInfo(52, 33) = "Интернет" : Arr_TableInfo(53, 33) = "3"
        Arr_TableInfo(51, 34) = "fldLocalEmail" : Arr_TableInfo(52, 34) = "Внутренний EMail" : Arr_TableInfo(53, 34) = "3"
        Arr_TableInfo(51, 35) = "fldPublicEMail" : Arr_TableInfo(52, 35) = "Внешний EMail" : Arr_TableInfo(53, 35) = "3"
        Arr_TableInfo(51, 36) = "fldPlaceRegistr" : Arr_TableInfo(52, 36) = "Место регистрации"
        Arr_TableInfo(51, 37) = "fldPlaceResiden" : Arr_TableInfo(52, 37) = "Место жительства"
        Arr_TableInfo(51, 38) = "fldKodNationality" : Arr_TableInfo(52, 38) = "Код гражданства"
        Arr_TableInfo(51, 39) = "fldKodFamilyStatus" : Arr_TableInfo(52, 39) = "Код семейного положения"
        Arr_TableInfo(51, 40) = "fldKodEducation" : Arr_TableInfo(52, 40) = "Код Образования"
        '--------------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------------
        Arr_TableInfo(54, 0) = "tblSprPlace" : Arr_TableInfo(55, 0) = "Рабочие места"

        ' tblSprPlace takes rows 54 to 56. Only the three fields in columns 18 to 20 carry the
        ' yes/no code in row 56. fldKodPeople matches the key of the people band at 51.
        Arr_TableInfo(54, 1) = "fldKodPlace" : Arr_TableInfo(55, 1) = "Код места"
        Arr_TableInfo(54, 2) = "fldKodFirm" : Arr_TableInfo(55, 2) = "Код организации"
        Arr_TableInfo(54, 3) = "fldKodShop" : Arr_TableInfo(55, 3) = "Код подразделения"
        Arr_TableInfo(54, 4) = "fldKodSite" : Arr_TableInfo(55, 4) = "Код отдела"
        Arr_TableInfo(54, 5) = "fldKodPeople" : Arr_TableInfo(55, 5) = "Код сотрудника"

        Arr_TableInfo(54, 6) = "fldName" : Arr_TableInfo(55, 6) = "Наименование"

        Arr_TableInfo(54, 7) = "fldNetName" : Arr_TableInfo(55, 7) = "Сетевое имя"
        Arr_TableInfo(54, 8) = "fldKodDomain" : Arr_TableInfo(55, 8) = "Код домена"
        Arr_TableInfo(54, 9) = "fldOperator" : Arr_TableInfo(55, 9) = "Оператор"
        Arr_TableInfo(54, 10) = "fldNote" : Arr_TableInfo(55, 10) = "Примечание"
        Arr_TableInfo(54, 11) = "fldHar" : Arr_TableInfo(55, 11) = "Характеристика"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(54, 12) = "fldAdr" : Arr_TableInfo(55, 12) = "Расположение"
        Arr_TableInfo(54, 13) = "fldAddNetName" : Arr_TableInfo(55, 13) = "Дополнительные сетевые имена"
        Arr_TableInfo(54, 14) = "fldPhoneP" : Arr_TableInfo(55, 14) = "Телефон"
        Arr_TableInfo(54, 15) = "fldEmailP" : Arr_TableInfo(55, 15) = "E_Mail"
        Arr_TableInfo(54, 16) = "fldFaxP" : Arr_TableInfo(55, 16) = "Факс"
        Arr_TableInfo(54, 17) = "fldE" : Arr_TableInfo(55, 17) = "Учитывать при общем импорте"
        Arr_TableInfo(54, 18) = "fldInternet" : Arr_TableInfo(55, 18) = "Интернет" : Arr_TableInfo(56, 18) = "3"

        Arr_TableInfo(54, 19) = "fldLocalEmail" : Arr_TableInfo(55, 19) = "Внутренний EMail" : Arr_TableInfo(56, 19) = "3"
        Arr_TableInfo(54, 20) = "fldPublicEMail" : Arr_TableInfo(55, 20) = "Внешний EMail" : Arr_TableInfo(56, 20) = "3"
        '----------------------------------------------------------------------------
        Arr_TableInfo(57, 0) = "tblSprPlacing" : Arr_TableInfo(58, 0) = "Причины установки"
        ' tblSprPlacing takes rows 57 to 59 with the same four fields as the other small lookup
        ' bands.
        Arr_TableInfo(57, 1) = "fldKodPlacing" : Arr_TableInfo(58, 1) = "Код причины"
        Arr_TableInfo(57, 2) = "fldName" : Arr_TableInfo(58, 2) = "Наименование"
        Arr_TableInfo(57, 3) = "fldOperator" : Arr_TableInfo(58, 3) = "Оператор"
        Arr_TableInfo(57, 4) = "fldNote" : Arr_TableInfo(58, 4) = "Примечание"
        '--------------------------------------------------------------------------------
        Arr_TableInfo(60, 0) = "tblSprProgramms" : Arr_TableInfo(61, 0) = "Справочник программного обеспечения"
        ' tblSprProgramms takes rows 60 to 62. fldKodTypeProgram, fldKodCorp and fldKodLicense
        ' share their names with the keys of the bands at rows 168, 30 and 171.
        Arr_TableInfo(60, 1) = "fldKodProgramm" : Arr_TableInfo(61, 1) = "Код программы"
        Arr_TableInfo(60, 2) = "fldNameProg" : Arr_TableInfo(61, 2) = "Наименование"
        Arr_TableInfo(60, 3) = "fldCorp" : Arr_TableInfo(61, 3) = "Производитель"
        Arr_TableInfo(60, 4) = "fldKey" : Arr_TableInfo(61, 4) = "Ключ"
        Arr_TableInfo(60, 5) = "fldOperator" : Arr_TableInfo(61, 5) = "Оператор"
        Arr_TableInfo(60, 6) = "fldNote" : Arr_TableInfo(61, 6) = "Примечание"

        Arr_TableInfo(60, 7) = "fldKodTypeProgram" : Arr_TableInfo(61, 7) = "Код типа"
        Arr_TableInfo(60, 8) = "fldKodCorp" : Arr_TableInfo(61, 8) = "Код разработчика"
        Arr_TableInfo(60, 9) = "fldKodLicense" : Arr_TableInfo(61, 9) = "Код лицензии"
        Arr_TableInfo(60, 10) = "fldNameL" : Arr_TableInfo(61, 10) = "Наименование лицензии"
        '--------------------------------------------------------------------------------------------
        Arr_TableInfo(63, 0) = "tblSprService" : Arr_TableInfo(64, 0) = "Виды сервисного обслуживания"
        ' tblSprService takes rows 63 to 65. Its key fldKodService also appears in the service
        ' history and planned service bands.
        Arr_TableInfo(63, 1) = "fldKodService" : Arr_TableInfo(64, 1) = "Код сервиса"
        Arr_TableInfo(63, 2) = "fldNameService" : Arr_TableInfo(64, 2) = "Наименование"
        Arr_TableInfo(63, 3) = "fldOperator" : Arr_TableInfo(64, 3) = "Оператор"
        Arr_TableInfo(63, 4) = "fldNote" : Arr_TableInfo(64, 4) = "Примечание"
        '------------------------------------------------------------------------------------------
        Arr_TableInfo(66, 0) = "tblSprShop" : Arr_TableInfo(67, 0) = "Список подразделений"
        ' tblSprShop, index 22 in Arr_Table, takes rows 66 to 68. Its key fldKodShop appears in
        ' the site, people, place and history bands.
        Arr_TableInfo(66, 1) = "fldKodShop" : Arr_TableInfo(67, 1) = "Код отдела"
        Arr_TableInfo(66, 2) = "fldName" : Arr_TableInfo(67, 2) = "Наименование"
        Arr_TableInfo(66, 3) = "fldAdr" : Arr_TableInfo(67, 3) = "Расположение"
        Arr_TableInfo(66, 4) = "fldPhone" : Arr_TableInfo(67, 4) = "Телефон"
        Arr_TableInfo(66, 5) = "fldEmail" : Arr_TableInfo(67, 5) = "E_Mail"
        Arr_TableInfo(66, 6) = "fldNote" : Arr_TableInfo(67, 6) = "Примечание"
        Arr_TableInfo(66, 7) = "fldKodFirm" : Arr_TableInfo(67, 7) = "Код организации"
        Arr_TableInfo(66, 8) = "fldOperator" : Arr_TableInfo(67, 8) = "Оператор"
        Arr_TableInfo(66, 9) = "fldKodBoss" : Arr_TableInfo(67, 9) = "Руководитель"
        Arr_TableInfo(66, 10) = "Fax" : Arr_TableInfo(67, 10) = "Факс"
        Arr_TableInfo(66, 11) = "fldUAdr" : Arr_TableInfo(67, 11) = "Юридический адрес"
        '-----------------------------------
        Arr_TableInfo(69, 0) = "tblSprState" : Arr_TableInfo(70, 0) = "Список состояний"
        ' tblSprState takes rows 69 to 71 with four fields.
        Arr_TableInfo(69, 1) = "fldKodState" : Arr_TableInfo(70, 1) = "Код состояния"
        Arr_TableInfo(69, 2) = "fldName" : Arr_TableInfo(70, 2) = "Наименование"
        Arr_TableInfo(69, 3) = "fldOperator" : Arr_TableInfo(70, 3) = "Оператор"
        Arr_TableInfo(69, 4) = "fldNote" : Arr_TableInfo(70, 4) = "Примечание"
        '------------------------------------------
        Arr_TableInfo(72, 0) = "tblSprSupplier" : Arr_TableInfo(73, 0) = "Картотека контрагентов ( поставщиков )"
        ' tblSprSupplier takes rows 72 to 74 with eighteen fields and no codes.
        Arr_TableInfo(72, 1) = "fldKodSupplier" : Arr_TableInfo(73, 1) = "Код поставщика"
        Arr_TableInfo(72, 2) = "fldName" : Arr_TableInfo(73, 2) = "Наименование"
        Arr_TableInfo(72, 3) = "fldAdr" : Arr_TableInfo(73, 3) = "Адрес"
        Arr_TableInfo(72, 4) = "fldPhone" : Arr_TableInfo(73, 4) = "Телефон"
        Arr_TableInfo(72, 5) = "fldOperator" : Arr_TableInfo(73, 5) = "Оператор"
        Arr_TableInfo(72, 6) = "fldNote" : Arr_TableInfo(73, 6) = "Примечание"
        Arr_TableInfo(72, 7) = "fldUAdr" : Arr_TableInfo(73, 7) = "Юридический адрес"
        Arr_TableInfo(72, 8) = "fldInn" : Arr_TableInfo(73, 8) = "ИНН"
        Arr_TableInfo(72, 9) = "fldOKnx" : Arr_TableInfo(73, 9) = "ОКНХ"
        Arr_TableInfo(72, 10) = "fldOkpo" : Arr_TableInfo(73, 10) = "ОКПО"
        Arr_TableInfo(72, 11) = "fldKpp" : Arr_TableInfo(73, 11) = "КПП"
        Arr_TableInfo(72, 12) = "fldBank" : Arr_TableInfo(73, 12) = "Банк"
        Arr_TableInfo(72, 13) = "fldBik" : Arr_TableInfo(73, 13) = "БИК"
        Arr_TableInfo(72, 14) = "fldRs" : Arr_TableInfo(73, 14) = "Расчётный счёт"
        Arr_TableInfo(72, 15) = "fldKs" : Arr_TableInfo(73, 15) = "Корр.счёт"
        Arr_TableInfo(72, 16) = "fldEMailSu" : Arr_TableInfo(73, 16) = "E_Mail"
        Arr_TableInfo(72, 17) = "fldBux" : Arr_TableInfo(73, 17) = "Главный бухгалтер"
        Arr_TableInfo(72, 18) = "fldKodBoss" : Arr_TableInfo(73, 18) = "Руководитель"
        '---------------------------------------------
        Arr_TableInfo(75, 0) = "tblSprType" : Arr_TableInfo(76, 0) = "Типы моделей"
        ' tblSprType takes rows 75 to 77 with four fields.
        Arr_TableInfo(75, 1) = "fldKodType" : Arr_TableInfo(76, 1) = "Код типа"
        Arr_TableInfo(75, 2) = "fldNameType" : Arr_TableInfo(76, 2) = "Наименование типа"
        Arr_TableInfo(75, 3) = "fldOperator" : Arr_TableInfo(76, 3) = "Оператор"
        Arr_TableInfo(75, 4) = "fldNote" : Arr_TableInfo(76, 4) = "Примечание"
        '-------------------------------------------
        Arr_TableInfo(78, 0) = "tblTypeOutlay" : Arr_TableInfo(79, 0) = "Типы товаров"
        ' tblTypeOutlay, index 26, is the last table in Arr_Table, and 3 * 26 gives its band start
        ' of 78.
        Arr_TableInfo(78, 1) = "fldKodTypeOutlay" : Arr_TableInfo(79, 1) = "Код типа товаров"
        Arr_TableInfo(78, 2) = "fldNameTypeOutlay" : Arr_TableInfo(79, 2) = "Наименование типа товаров"
        Arr_TableInfo(78, 3) = "fldOperator" : Arr_TableInfo(79, 3) = "Оператор"
        Arr_TableInfo(78, 4) = "fldNote" : Arr_TableInfo(79, 4) = "Примечание"

        '---------------------------------------------------------------------------
        Arr_TableInfo(81, 0) = "tblSprMolPeople" : Arr_TableInfo(82, 0) = "Материально_ответственные лица"
        ' Bands from row 81 onward, tblSprMolPeople through tblLicense, have no row in Arr_Table.
        ' Only the first 27 bands are paired with it.
        Arr_TableInfo(81, 1) = "fldKodMol" : Arr_TableInfo(82, 1) = "Код МОЛ"
        Arr_TableInfo(81, 2) = "fldDop" : Arr_TableInfo(82, 2) = "Дополнительная информация"
        Arr_TableInfo(81, 3) = "fldNote" : Arr_TableInfo(82, 3) = "Примечание"
        Arr_TableInfo(81, 4) = "fldKodPeople" : Arr_TableInfo(82, 4) = "Код сотрудника"
        '---------------------------------------------------------------------------
        Arr_TableInfo(84, 0) = "tblSprServicePeople" : Arr_TableInfo(85, 0) = "Специалисты по обслуживанию"
        ' tblSprServicePeople has the same four-field shape as tblSprMolPeople, each under its own
        ' key. fldKodPeople matches the key of the people band at 51.
        Arr_TableInfo(84, 1) = "fldKodServicePeople" : Arr_TableInfo(85, 1) = "Код специалиста"
        Arr_TableInfo(84, 2) = "fldDop" : Arr_TableInfo(85, 2) = "Дополнительная информация"
        Arr_TableInfo(84, 3) = "fldNote" : Arr_TableInfo(85, 3) = "Примечание"
        Arr_TableInfo(84, 4) = "fldKodPeople" : Arr_TableInfo(85, 4) = "Код сотрудника"
        '----------------------------------------------------------------------------
        Arr_TableInfo(87, 0) = "tblPlanService" : Arr_TableInfo(88, 0) = "Плановое обслуживание"
        ' tblPlanService takes rows 87 to 89. The two dates are coded "1" and the price and pay
        ' fields "2". fldKodDevice matches the key of the device band.
        Arr_TableInfo(87, 1) = "fldKodPlan" : Arr_TableInfo(88, 1) = "Код"
        Arr_TableInfo(87, 2) = "fldD1" : Arr_TableInfo(88, 2) = "Начальная дата" : Arr_TableInfo(89, 2) = "1"
        Arr_TableInfo(87, 3) = "fldD2" : Arr_TableInfo(88, 3) = "Конечная дата" : Arr_TableInfo(89, 3) = "1"
        Arr_TableInfo(87, 4) = "fldHar" : Arr_TableInfo(88, 4) = "Характеристика"
        Arr_TableInfo(87, 5) = "fldNote" : Arr_TableInfo(88, 5) = "Примечание"
        Arr_TableInfo(87, 6) = "fldPrice" : Arr_TableInfo(88, 6) = "Стоимость работ" : Arr_TableInfo(89, 6) = "2"
        Arr_TableInfo(87, 7) = "fldOperator1" : Arr_TableInfo(88, 7) = "Другой исполнитель"
        Arr_TableInfo(87, 8) = "fldPay1" : Arr_TableInfo(88, 8) = "Зар.плата" : Arr_TableInfo(89, 8) = "2"
        Arr_TableInfo(87, 9) = "fldKodService" : Arr_TableInfo(88, 9) = "Вид обслуживания"
        Arr_TableInfo(87, 10) = "fldKodDevice" : Arr_TableInfo(88, 10) = "Код устройства"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(90, 0) = "tblPlanServicePeople" : Arr_TableInfo(91, 0) = "Исполнители планового обслуживания"
        ' tblPlanServicePeople links the planned service band, through fldKodPlan, with the
        ' service specialist band at 84, through fldKodServicePeople. Pay is coded "2" and
        ' fldCheck "3".
        Arr_TableInfo(90, 1) = "fldKodPlanServicePeople" : Arr_TableInfo(91, 1) = "Код"
        Arr_TableInfo(90, 2) = "fldPay" : Arr_TableInfo(91, 2) = "План.зар.плата" : Arr_TableInfo(92, 2) = "2"
        Arr_TableInfo(90, 3) = "fldCheck" : Arr_TableInfo(91, 3) = "Исполнитель активен" : Arr_TableInfo(92, 3) = "3"
        Arr_TableInfo(90, 4) = "fldKodPlan" : Arr_TableInfo(91, 4) = "Код плана"
        Arr_TableInfo(90, 5) = "fldKodServicePeople" : Arr_TableInfo(91, 5) = "Код специалиста"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(93, 0) = "tblAddNet" : Arr_TableInfo(94, 0) = "Сетевые настройки"
        ' tblAddNet takes rows 93 to 95 with eleven fields and no codes.
        Arr_TableInfo(93, 1) = "fldKodAddNet" : Arr_TableInfo(94, 1) = "Код"
        Arr_TableInfo(93, 2) = "fldKodPlace" : Arr_TableInfo(94, 2) = "Код рабочего места"
        Arr_TableInfo(93, 3) = "fldKodPeople" : Arr_TableInfo(94, 3) = "Код сотрудника"
        Arr_TableInfo(93, 4) = "fldIp" : Arr_TableInfo(94, 4) = "IP Адрес"
        Arr_TableInfo(93, 5) = "fldM" : Arr_TableInfo(94, 5) = "Маска"
        Arr_TableInfo(93, 6) = "fldSh" : Arr_TableInfo(94, 6) = "Шлюз"
        Arr_TableInfo(93, 7) = "fldDns1" : Arr_TableInfo(94, 7) = "DNS1"
        Arr_TableInfo(93, 8) = "fldDns2" : Arr_TableInfo(94, 8) = "DNS2"
        Arr_TableInfo(93, 9) = "fldPar" : Arr_TableInfo(94, 9) = "Параметры"

        Arr_TableInfo(93, 10) = "fldMac" : Arr_TableInfo(94, 10) = "MAC"

        Arr_TableInfo(93, 11) = "fldDopI" : Arr_TableInfo(94, 11) = "Дополнительные"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(96, 0) = "tblAddPeople" : Arr_TableInfo(97, 0) = "Прочие операторы"
        ' tblAddPeople and the tblAddPlace band after it hold the same two link fields,
        ' fldKodPeople and fldKodPlace, each under its own key.
        Arr_TableInfo(96, 1) = "fldKodAddPeople" : Arr_TableInfo(97, 1) = "Код"
        Arr_TableInfo(96, 2) = "fldKodPeople" : Arr_TableInfo(97, 2) = "Код сотрудника"
        Arr_TableInfo(96, 3) = "fldKodPlace" : Arr_TableInfo(97, 3) = "Код рабочего места"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(99, 0) = "tblAddPlace" : Arr_TableInfo(100, 0) = "Дополнительные рабочие места"
        Arr_TableInfo(99, 1) = "fldKodAddPlace" : Arr_TableInfo(100, 1) = "Код"
        Arr_TableInfo(99, 2) = "fldKodPeople" : Arr_TableInfo(100, 2) = "Код сотрудника"
        Arr_TableInfo(99, 3) = "fldKodPlace" : Arr_TableInfo(100, 3) = "Код рабочего места"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(102, 0) = "tblDeviceMolPeople" : Arr_TableInfo(103, 0) = "Устройства: ответственные лица"
        ' tblDeviceMolPeople links fldKodMol, the key of the band at 81, with fldKodDevice, the
        ' key of the band at 3. The band at 105 does the same with fldKodServicePeople.
        Arr_TableInfo(102, 1) = "fldKodDeviceMolPeople" : Arr_TableInfo(103, 1) = "Код"
        Arr_TableInfo(102, 2) = "fldKodMol" : Arr_TableInfo(103, 2) = "Код ответственного лица"
        Arr_TableInfo(102, 3) = "fldKodDevice" : Arr_TableInfo(103, 3) = "Код устройства"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(105, 0) = "tblDeviceServicePeople" : Arr_TableInfo(106, 0) = "Устройства: специалисты по обслуживанию"
        Arr_TableInfo(105, 1) = "fldKodDeviceServicePeople" : Arr_TableInfo(106, 1) = "Код"
        Arr_TableInfo(105, 2) = "fldKodServicePeople" : Arr_TableInfo(106, 2) = "Код специалиста по обслуживанию"
        Arr_TableInfo(105, 3) = "fldKodDevice" : Arr_TableInfo(106, 3) = "Код устройства"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(108, 0) = "tblHistoryServicePeople" : Arr_TableInfo(109, 0) = "Исполнители: специалисты по обслуживанию"
        ' tblHistoryServicePeople takes rows 108 to 110. It links fldKodHistory with
        ' fldKodServicePeople, with pay coded "2" and fldCheck "3".
        Arr_TableInfo(108, 1) = "fldKodHistoryServicePeople" : Arr_TableInfo(109, 1) = "Код"
        Arr_TableInfo(108, 2) = "fldKodHistory" : Arr_TableInfo(109, 2) = "Код истории обслуживания"
        Arr_TableInfo(108, 3) = "fldKodServicePeople" : Arr_TableInfo(109, 3) = "Код специалиста по обслуживанию"
        Arr_TableInfo(108, 4) = "fldPay" : Arr_TableInfo(109, 4) = "Зар. плата" : Arr_TableInfo(110, 4) = "2"
        Arr_TableInfo(108, 5) = "fldCheck" : Arr_TableInfo(109, 5) = "Работы выполнялись" : Arr_TableInfo(110, 5) = "3"
        '-----------------------------------------------------------------------------------
        Arr_TableInfo(111, 0) = "tblImportDevProg" : Arr_TableInfo(112, 0) = "Список объектов импорта"
        ' tblImportDevProg takes rows 111 to 113. Only fldDev carries a code, "3", in row 113.
        Arr_TableInfo(111, 1) = "fldKodImportDevProg" : Arr_TableInfo(112, 1) = "Код"
        Arr_TableInfo(111, 2) = "fldDev" : Arr_TableInfo(112, 2) = "Устройство" : Arr_TableInfo(113, 2) = "3"
        Arr_TableInfo(111, 3) = "fldImp" : Arr_TableInfo(112, 3) = "Импорт"
        Arr_TableInfo(111, 4) = "fldNameTypeI" : Arr_TableInfo(112, 4) = "Тип устройства"
        Arr_TableInfo(111, 5) = "fldNameModelI" : Arr_TableInfo(112, 5) = "Модель устройства"
        Arr_TableInfo(111, 6) = "fldSerNomI" : Arr_TableInfo(112, 6) = "Серийный номер"
        Arr_TableInfo(111, 7) = "fldNameProgI" : Arr_TableInfo(112, 7) = "Название программы"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(114, 0) = "tblImportMag" : Arr_TableInfo(115, 0) = "Журнал импорта"
        ' tblImportMag takes rows 114 to 116. fldDo is coded yes/no and fldChange as a date.
        Arr_TableInfo(114, 1) = "fldKodImportMag" : Arr_TableInfo(115, 1) = "Код"
        Arr_TableInfo(114, 2) = "fldKodMgEvent" : Arr_TableInfo(115, 2) = "Код события"
        Arr_TableInfo(114, 3) = "fldKodPeople" : Arr_TableInfo(115, 3) = "Код сотрудника"
        Arr_TableInfo(114, 4) = "fldKodPlace" : Arr_TableInfo(115, 4) = "Код рабочего места"
        Arr_TableInfo(114, 5) = "fldMgMessage" : Arr_TableInfo(115, 5) = "Событие"
        Arr_TableInfo(114, 6) = "fldDo" : Arr_TableInfo(115, 6) = "Действия выполнены" : Arr_TableInfo(116, 6) = "3"
        Arr_TableInfo(114, 7) = "fldChange" : Arr_TableInfo(115, 7) = "Дата, время" : Arr_TableInfo(116, 7) = "1"
        Arr_TableInfo(114, 8) = "fldUser" : Arr_TableInfo(115, 8) = "Пользователь"
        Arr_TableInfo(114, 9) = "fldOperator" : Arr_TableInfo(115, 9) = "Оператор"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(117, 0) = "tblMagazine" : Arr_TableInfo(118, 0) = "Журнал регистрации"
        ' tblMagazine takes rows 117 to 119. fldChange is coded as a date.
        Arr_TableInfo(117, 1) = "fldKodMagazine" : Arr_TableInfo(118, 1) = "Код"
        Arr_TableInfo(117, 2) = "fldEvent" : Arr_TableInfo(118, 2) = "Событие"
        Arr_TableInfo(117, 3) = "fldObject" : Arr_TableInfo(118, 3) = "Объект"
        Arr_TableInfo(117, 4) = "fldAddition" : Arr_TableInfo(118, 4) = "Дополнительно"
        Arr_TableInfo(117, 5) = "fldChange" : Arr_TableInfo(118, 5) = "Дата, время" : Arr_TableInfo(119, 5) = "1"
        Arr_TableInfo(117, 6) = "fldUser" : Arr_TableInfo(118, 6) = "Пользователь"
        Arr_TableInfo(117, 7) = "fldOperator" : Arr_TableInfo(118, 7) = "Оператор"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(120, 0) = "tblSprNation" : Arr_TableInfo(121, 0) = "Список национальностей"
        ' tblSprNation takes rows 120 to 122. Its key fldKodNation is the field of the same name
        ' in the people band.
        Arr_TableInfo(120, 1) = "fldKodNation" : Arr_TableInfo(121, 1) = "Код"
        Arr_TableInfo(120, 2) = "fldName" : Arr_TableInfo(121, 2) = "Наименование"
        Arr_TableInfo(120, 3) = "fldNote" : Arr_TableInfo(121, 3) = "Примечание"
        '------------------------------------------------------------------------------------
        Arr_TableInfo(123, 0) = "tblHoliday" : Arr_TableInfo(124, 0) = "Отпуска сотрудников"
        ' tblHoliday takes rows 123 to 125. fldKodTypeHoliday matches the key of the band at row
        ' 150.
        Arr_TableInfo(123, 1) = "fldKodHoliday" : Arr_TableInfo(124, 1) = "Код"
        Arr_TableInfo(123, 2) = "fldDate1" : Arr_TableInfo(124, 2) = "Дата начала"
        Arr_TableInfo(123, 3) = "fldDate2" : Arr_TableInfo(124, 3) = "Дата окончания"
        Arr_TableInfo(123, 4) = "fldKodTypeHoliday" : Arr_TableInfo(124, 4) = "Код вида отпуска"
        Arr_TableInfo(123, 5) = "fldNoteH" : Arr_TableInfo(124, 5) = "Дополнительно"
        '------------------------------------------------------------------------------------------
        Arr_TableInfo(126, 0) = "tblTraining" : Arr_TableInfo(127, 0) = "Обучение сотрудников"
        ' tblTraining takes rows 126 to 128. fldKodTypeTraining matches the key of the band at row
        ' 153.
        Arr_TableInfo(126, 1) = "fldKodTraining" : Arr_TableInfo(127, 1) = "Код"
        Arr_TableInfo(126, 2) = "fldDate1" : Arr_TableInfo(127, 2) = "Дата начала"
        Arr_TableInfo(126, 3) = "fldDate2" : Arr_TableInfo(127, 3) = "Дата окончания"
        Arr_TableInfo(126, 4) = "fldKodTypeTraining" : Arr_TableInfo(127, 4) = "Код вида обучения"
        Arr_TableInfo(126, 5) = "fldNoteT" : Arr_TableInfo(127, 5) = "Дополнительно"
        '------------------------------------------------------------------------------------------
        Arr_TableInfo(129, 0) = "tblWorkBook" : Arr_TableInfo(130, 0) = "Трудовая деятельность"
        ' tblWorkBook takes rows 129 to 131. fldKodPost matches the key of the band at row 162.
        Arr_TableInfo(129, 1) = "fldKodWorkBook" : Arr_TableInfo(130, 1) = "Код"
        Arr_TableInfo(129, 2) = "fldDate1" : Arr_TableInfo(130, 2) = "Дата приёма"
        Arr_TableInfo(129, 3) = "fldDate2" : Arr_TableInfo(130, 3) = "Дата увольнения"
        Arr_TableInfo(129, 4) = "fldKodPost" : Arr_TableInfo(130, 4) = "Код должности"
        Arr_TableInfo(129, 5) = "fldCompany" : Arr_TableInfo(130, 5) = "Организация"
        Arr_TableInfo(129, 6) = "fldNoteW" : Arr_TableInfo(130, 6) = "Дополнительно"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(132, 0) = "tblFamily" : Arr_TableInfo(133, 0) = "Состав семьи"
        ' tblFamily takes rows 132 to 134. fldKodRelation matches the key of the band at row 147.
        Arr_TableInfo(132, 1) = "fldKodFamily" : Arr_TableInfo(133, 1) = "Код"
        Arr_TableInfo(132, 2) = "fldDate" : Arr_TableInfo(133, 2) = "Дата рождения"
        Arr_TableInfo(132, 3) = "fldKodRelation" : Arr_TableInfo(133, 3) = "Код степени родства"
        Arr_TableInfo(132, 4) = "fldNameF" : Arr_TableInfo(133, 4) = "ФИО"
        Arr_TableInfo(132, 5) = "fldNoteF" : Arr_TableInfo(133, 5) = "Дополнительно"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(135, 0) = "tblPeopleServicePeople" : Arr_TableInfo(136, 0) = "Специалисты закреплённые за сотрудником"
        ' tblPeopleServicePeople and the tblPlaceServicePeople band after it each link one owner
        ' key, fldKodPeople or fldKodPlace, with fldKodServicePeople.
        Arr_TableInfo(135, 1) = "fldKodPeopleServicePeople" : Arr_TableInfo(136, 1) = "Код"
        Arr_TableInfo(135, 2) = "fldKodPeople" : Arr_TableInfo(136, 2) = "Код сотрудника"
        Arr_TableInfo(135, 3) = "fldKodServicePeople" : Arr_TableInfo(136, 3) = "Код специалиста по обслуживанию"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(138, 0) = "tblPlaceServicePeople" : Arr_TableInfo(139, 0) = "Специалисты закреплённые за рабочим местом"
        Arr_TableInfo(138, 1) = "fldKodPlaceServicePeople" : Arr_TableInfo(139, 1) = "Код"
        Arr_TableInfo(138, 2) = "fldKodPlace" : Arr_TableInfo(139, 2) = "Код рабочего места"
        Arr_TableInfo(138, 3) = "fldKodServicePeople" : Arr_TableInfo(139, 3) = "Код специалиста по обслуживанию"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(141, 0) = "tblSprNationality" : Arr_TableInfo(142, 0) = "Гражданство"
        ' From here through tblSprPost, eight bands start at rows 141 to 162 in steps of 3. Each
        ' holds three fields: its key, fldName and fldNote.
        Arr_TableInfo(141, 1) = "fldKodNationality" : Arr_TableInfo(142, 1) = "Код"
        Arr_TableInfo(141, 2) = "fldName" : Arr_TableInfo(142, 2) = "Наименование"
        Arr_TableInfo(141, 3) = "fldNote" : Arr_TableInfo(142, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(144, 0) = "tblSprFamilyStatus" : Arr_TableInfo(145, 0) = "Семейное положение"
        Arr_TableInfo(144, 1) = "fldKodFamilyStatus" : Arr_TableInfo(145, 1) = "Код"
        Arr_TableInfo(144, 2) = "fldName" : Arr_TableInfo(145, 2) = "Наименование"
        Arr_TableInfo(144, 3) = "fldNote" : Arr_TableInfo(145, 3) = "Примечание"
        '--------------------------------------------------------------------------------
        Arr_TableInfo(147, 0) = "tblSprRelation" : Arr_TableInfo(148, 0) = "Степень родства"
        Arr_TableInfo(147, 1) = "fldKodRelation" : Arr_TableInfo(148, 1) = "Код"
        Arr_TableInfo(147, 2) = "fldName" : Arr_TableInfo(148, 2) = "Наименование"
        Arr_TableInfo(147, 3) = "fldNote" : Arr_TableInfo(148, 3) = "Примечание"
        '--------------------------------------------------------------------------------
        Arr_TableInfo(150, 0) = "tblSprTypeHoliday" : Arr_TableInfo(151, 0) = "Виды отпусков"
        Arr_TableInfo(150, 1) = "fldKodTypeHoliday" : Arr_TableInfo(151, 1) = "Код"
        Arr_TableInfo(150, 2) = "fldName" : Arr_TableInfo(151, 2) = "Наименование"
        Arr_TableInfo(150, 3) = "fldNote" : Arr_TableInfo(151, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(153, 0) = "tblSprTypeTraining" : Arr_TableInfo(154, 0) = "Виды обучения"
        Arr_TableInfo(153, 1) = "fldKodTypeTraining" : Arr_TableInfo(154, 1) = "Код"
        Arr_TableInfo(153, 2) = "fldName" : Arr_TableInfo(154, 2) = "Наименование"
        Arr_TableInfo(153, 3) = "fldNote" : Arr_TableInfo(154, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(156, 0) = "tblSprEducation" : Arr_TableInfo(157, 0) = "Образование"
        Arr_TableInfo(156, 1) = "fldKodEducation" : Arr_TableInfo(157, 1) = "Код"
        Arr_TableInfo(156, 2) = "fldName" : Arr_TableInfo(157, 2) = "Наименование"
        Arr_TableInfo(156, 3) = "fldNote" : Arr_TableInfo(157, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(159, 0) = "tblSprDocuments" : Arr_TableInfo(160, 0) = "Вид документа"
        Arr_TableInfo(159, 1) = "fldKodDocument" : Arr_TableInfo(160, 1) = "Код"
        Arr_TableInfo(159, 2) = "fldName" : Arr_TableInfo(160, 2) = "Наименование"
        Arr_TableInfo(159, 3) = "fldNote" : Arr_TableInfo(160, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(162, 0) = "tblSprPost" : Arr_TableInfo(163, 0) = "Должности"
        Arr_TableInfo(162, 1) = "fldKodPost" : Arr_TableInfo(163, 1) = "Код"
        Arr_TableInfo(162, 2) = "fldName" : Arr_TableInfo(163, 2) = "Наименование"
        Arr_TableInfo(162, 3) = "fldNote" : Arr_TableInfo(163, 3) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(165, 0) = "tblDocuments" : Arr_TableInfo(166, 0) = "Документы сотрудника"
        ' tblDocuments takes rows 165 to 167. fldKodDocument matches the key of the band at 159,
        ' and fldKodPeople the key of the band at 51.
        Arr_TableInfo(165, 1) = "fldKodDocuments" : Arr_TableInfo(166, 1) = "Код"
        Arr_TableInfo(165, 2) = "fldKodDocument" : Arr_TableInfo(166, 2) = "Код вида документа"
        Arr_TableInfo(165, 3) = "fldKodPeople" : Arr_TableInfo(166, 3) = "Код сотрудника"
        Arr_TableInfo(165, 4) = "fldSerDoc" : Arr_TableInfo(166, 4) = "Серия документа"
        Arr_TableInfo(165, 5) = "fldNDoc" : Arr_TableInfo(166, 5) = "Номер документа"
        Arr_TableInfo(165, 6) = "fldNVDoc" : Arr_TableInfo(166, 6) = "Кем выдан"
        Arr_TableInfo(165, 7) = "fldDateVDoc" : Arr_TableInfo(166, 7) = "Дата выдачи"
        Arr_TableInfo(165, 8) = "fldNote" : Arr_TableInfo(166, 8) = "Примечание"
        '---------------------------------------------------------------------------------
        Arr_TableInfo(168, 0) = "tblTypeProgram" : Arr_TableInfo(169, 0) = "Типы программного обеспечения"
        ' tblTypeProgram takes rows 168 to 170. Its key fldKodTypeProgram appears in the software
        ' directory and license bands.
        Arr_TableInfo(168, 1) = "fldKodTypeProgram" : Arr_TableInfo(169, 1) = "Код"
        Arr_TableInfo(168, 2) = "fldName" : Arr_TableInfo(169, 2) = "Наименование"
        Arr_TableInfo(168, 3) = "fldNote" : Arr_TableInfo(169, 3) = "Примечание"
        '------------------------------------------------------------------------------------------
        Arr_TableInfo(171, 0) = "tblLicense" : Arr_TableInfo(172, 0) = "Картотека лицензий на ПО"
        ' tblLicense is the widest of the later bands, with fields in columns 1 to 44. Dates are
        ' coded "1", amounts and counts "2", and the three hardware and activation flags "3".
        Arr_TableInfo(171, 1) = "fldKodLicense" : Arr_TableInfo(172, 1) = "Код"
        Arr_TableInfo(171, 2) = "fldKeyL" : Arr_TableInfo(172, 2) = "Регистрационный ключ"
        Arr_TableInfo(171, 3) = "fldNameL" : Arr_TableInfo(172, 3) = "Наименование лицензии"
        Arr_TableInfo(171, 4) = "fldDateLicense" : Arr_TableInfo(172, 4) = "Дата лицензии" : Arr_TableInfo(173, 4) = "1"
        Arr_TableInfo(171, 5) = "fldKodFirm" : Arr_TableInfo(172, 5) = "Код плательщика"
        Arr_TableInfo(171, 6) = "fldSum" : Arr_TableInfo(172, 6) = "Стоимость" : Arr_TableInfo(173, 6) = "2"
        Arr_TableInfo(171, 7) = "fldSum1" : Arr_TableInfo(172, 7) = "Стоимость1" : Arr_TableInfo(173, 7) = "2"
        Arr_TableInfo(171, 8) = "fldNLicense" : Arr_TableInfo(172, 8) = "Номер лицензии"
        Arr_TableInfo(171, 9) = "fldInvNom" : Arr_TableInfo(172, 9) = "Инвентарный номер"
        Arr_TableInfo(171, 10) = "fldKodMol" : Arr_TableInfo(172, 10) = "Код ответственного лица"
        Arr_TableInfo(171, 11) = "fldCurVer" : Arr_TableInfo(172, 11) = "№ текущей версии"
        Arr_TableInfo(171, 12) = "fldBuyVer" : Arr_TableInfo(172, 12) = "№ купленной версии"
        Arr_TableInfo(171, 13) = "fldQ" : Arr_TableInfo(172, 13) = "Количество лицензий" : Arr_TableInfo(173, 13) = "2"
        Arr_TableInfo(171, 14) = "fldQUsers" : Arr_TableInfo(172, 14) = "Количество пользователей" : Arr_TableInfo(173, 14) = "2"
        Arr_TableInfo(171, 15) = "fldKodCorp" : Arr_TableInfo(172, 15) = "Код производителя"
        Arr_TableInfo(171, 16) = "fldDateKey" : Arr_TableInfo(172, 16) = "Дата окончания лицензии" : Arr_TableInfo(173, 16) = "1"
        Arr_TableInfo(171, 17) = "fldDateR" : Arr_TableInfo(172, 17) = "Срок бесплатного обновления" : Arr_TableInfo(173, 17) = "1"
        Arr_TableInfo(171, 18) = "fldAct" : Arr_TableInfo(172, 18) = "Требуется активация" : Arr_TableInfo(173, 18) = "3"
        Arr_TableInfo(171, 19) = "fldHasp" : Arr_TableInfo(172, 19) = "Есть аппаратный ключ" : Arr_TableInfo(173, 19) = "3"
        Arr_TableInfo(171, 20) = "fldBindHard" : Arr_TableInfo(172, 20) = "Привязывается к аппаратному обеспечению" : Arr_TableInfo(173, 20) = "3"
        Arr_TableInfo(171, 21) = "fldNote" : Arr_TableInfo(172, 21) = "Примечание"
        Arr_TableInfo(171, 22) = "fldOName" : Arr_TableInfo(172, 22) = "Договор"
        Arr_TableInfo(171, 23) = "fldONDog" : Arr_TableInfo(172, 23) = "№ договора"
        Arr_TableInfo(171, 24) = "fldODateDog" : Arr_TableInfo(172, 24) = "Дата договора" : Arr_TableInfo(173, 24) = "1"
        Arr_TableInfo(171, 25) = "fldKodSupplier" : Arr_TableInfo(172, 25) = "Код поставщика"
        Arr_TableInfo(171, 26) = "fldBillNom" : Arr_TableInfo(172, 26) = "Номер счета"
        Arr_TableInfo(171, 27) = "fldBillDate" : Arr_TableInfo(172, 27) = "Дата счета"
        Arr_TableInfo(171, 28) = "fldPayNom" : Arr_TableInfo(172, 28) = "Номер платежки"
        Arr_TableInfo(171, 29) = "fldPayDate" : Arr_TableInfo(172, 29) = "Дата платежки"
        Arr_TableInfo(171, 30) = "fldWayBillNom" : Arr_TableInfo(172, 30) = "Номер накладной"
        Arr_TableInfo(171, 31) = "fldWayBillDate" : Arr_TableInfo(172, 31) = "Дата накладной"
        Arr_TableInfo(171, 32) = "fldOBillNom" : Arr_TableInfo(172, 32) = "Номер счета договора"
        Arr_TableInfo(171, 33) = "fldOBillDate" : Arr_TableInfo(172, 33) = "Дата счета договора"
        Arr_TableInfo(171, 34) = "fldDatePlacing" : Arr_TableInfo(172, 34) = "Дата установки" : Arr_TableInfo(173, 34) = "1"
        Arr_TableInfo(171, 35) = "fldLiquidate" : Arr_TableInfo(172, 35) = "Дата ликвидации"
        Arr_TableInfo(171, 36) = "fldKodPlacing" : Arr_TableInfo(172, 36) = "Код причины установки"
        Arr_TableInfo(171, 37) = "fldKodState" : Arr_TableInfo(172, 37) = "Код состояния"
        Arr_TableInfo(171, 38) = "fldKodLiquidate" : Arr_TableInfo(172, 38) = "Код причины ликвидации"
        Arr_TableInfo(171, 39) = "fldNameP" : Arr_TableInfo(172, 39) = "Наименование программного обеспечения"
        Arr_TableInfo(171, 40) = "fldKodTypeProgram" : Arr_TableInfo(172, 40) = "Код типа"
        Arr_TableInfo(171, 41) = "fldCourseU" : Arr_TableInfo(172, 41) = "Курс У.Е." : Arr_TableInfo(173, 41) = "2"
        Arr_TableInfo(171, 42) = "fldSumU" : Arr_TableInfo(172, 42) = "Стоимость в У.Е." : Arr_TableInfo(173, 42) = "2"
        Arr_TableInfo(171, 43) = "fldKodAdd" : Arr_TableInfo(172, 43) = "Код дополнения"
        ' tblLicense is the last band, rows 171 to 173, so Arr_TableInfo needs at least 174 rows.
        Arr_TableInfo(171, 44) = "fldRest" : Arr_TableInfo(172, 44) = "Остаток в картотеке" : Arr_TableInfo(173, 44) = "2"

        '-----------------------------------------------------------------------------------

        '--------------------------------------
        'Для того чтобы открыть базу данных
        'сначала нужно зайти в меню Файл->Параметры->Дополнительно
        'и установить следующее:
        'Режим открытия по умолчанию -> Общий
        '--------------------------------------
        If TypeOfVersion = "0" Then
            ' Only the objects for the chosen mode are built here, and the other set keeps
            ' whatever it held before. Neither connection is opened at this point.
            cGlob = New OleDbConnection(S_Con)
            ' The select filters on fldKodGr='xxx', the same device Save_RecycleDevice uses for
            ' tblRecycleDevice. Filled, it gives the tblGrTables columns plus any row whose code
            ' is literally xxx.
            daGlob = New OleDbDataAdapter(" select * from tblGrTables where fldKodGr='xxx' ", cGlob)
            ' The command builder derives insert, update and delete commands from the adapter's
            ' select. Updates and deletes need the table's key column in that select's result.
            cbGlob = New OleDbCommandBuilder(daGlob)
        End If

        ' The two If blocks are independent. A TypeOfVersion other than "0" or "1" builds neither
        ' set.
        If TypeOfVersion = "1" Then
            cSQLGlob = New SqlClient.SqlConnection(S_Con1)
            daSQLGlob = New SqlClient.SqlDataAdapter(" select * from tblGrTables where fldKodGr='xxx' ", cSQLGlob)
            ' Same pattern for SQL Server, using S_Con1 as it was built for the probe above.
            cbSQLGlob = New SqlClient.SqlCommandBuilder(daSQLGlob)
        End If

    End Sub
End Module
