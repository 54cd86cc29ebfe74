Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' The program's main window, shown last by Sub main: the login (frmP) runs while it is built,
''' then an MDI container with a classic MainMenu made from the Arr_Menu captions. A caption with
''' no entry in M (rights entries such as the "Вкладка ..." tabs, jobs with no form) gets no item;
''' an item the user's group may not use is disabled. Closing it ends the program.
''' </summary>
Public Class main
    Inherits parent

    Private Const Tops As String = "|Картотеки|Товары|Устройства|Поиск|Импорт|Сеть|Печать|Установки|Помощь|Окно|"
    ' Captions that start a group of reference lists, given a separator before them.
    Private Const Seps As String = "|Национальности|Картотека единиц измерения|Картотека причин установки|"
    Private M As New Dictionary(Of String, Action)
    Private windowListSeparator As MW

    Public Sub New()
        MyBase.New()
        Name = "main"
        IsMdiContainer = True
        ShowInTaskbar = True
        WindowState = FormWindowState.Maximized
        MainF = Me
        fill_table()
        login()
        Text = MyName & " - " & UsName
        make_menu()
    End Sub

    Private Sub fill_table()
        M.Add("Картотека рабочих мест", Sub() People(True, 0))
        M.Add("Картотека сотрудников", Sub() People(False, 0))
        M.Add("Специалисты по обслуживанию", Sub() Kid(New frmSprServicePeople))
        M.Add("Ответственные лица", Sub() Kid(New frmSprMol))
        M.Add("Картотека лицензий на ПО", Sub() Dlg(New frmShowLicenseFilter))
        M.Add("Контрагенты (поставщики)", Sub() Kid(New frmSprSupplierNew))
        M.Add("Программное обеспечение", Sub() Kid(New frmSprPrograms))
        M.Add("Картотека видов", Sub() Kid(New frmSprModelOutlayNew))
        M.Add("Картотека поступлений", Sub() Dlg(New frmShowArr))
        M.Add("На складе", Sub() Stock())
        M.Add("Список моделей", Sub() Kid(New frmSprModelNew))
        M.Add("На складах", Sub() Dlg(New frmShowSeleDevice1))
        M.Add("На рабочих местах", Sub() People(True, 1))
        M.Add("Выданные сотрудникам", Sub() People(False, 2))
        M.Add("Дерево устройств", Sub() Tree())
        M.Add("Поиск сотрудника", Sub() Seek(False))
        M.Add("Поиск рабочего места", Sub() Seek(True))
        M.Add("Поиск по параметрам", Sub() Kid(New frmQuery))
        M.Add("Настройка импорта данных", Sub() Kid(New frmCfk))
        M.Add("Объединение моделей", Sub() Kid(New frmMergeModel))
        M.Add("Общий импорт", Sub() Kid(New frmImportMag))
        M.Add("Журнал импорта", Sub() Dlg(New frmPeriodImpMag))
        M.Add("Сетевой проводник NT", Sub() Kid(New frmScan))
        M.Add("Изменения конфигурации", Sub() Changes())
        M.Add("Поиск событий/данных", Sub() Kid(New frmSeekEvent))
        M.Add("Настройка поиска событий", Sub() Kid(New frmSetEvent))
        M.Add("Мастер отчётов", Sub() Kid(New frmReports))
        M.Add("Данные по рабочему месту", Sub() Repo(True))
        M.Add("Данные по сотруднику", Sub() Repo(False))
        M.Add("Установленные программы", Sub() Kid(New repo_seleProgramms))
        M.Add("Сервисное обслуживание", Sub() Kid(New repo_SeleService))
        M.Add("Поступление и расход товаров", Sub() Kid(New repo_seleOutlay))
        M.Add("Расход товаров за период", Sub() Kid(New repo_SeleOutlayRas))
        M.Add("Данные по устройствам", Sub() Kid(New repo_SeleDeviceAll))
        M.Add("Сведения по установкам", Sub() Kid(New repo_SeleDeviceUst))
        M.Add("Ведомость наличия устройств", Sub() Kid(New repo_SeleDeviceInv))
        M.Add("Затраты по устройствам", Sub() Kid(New repo_SeleCosts))
        M.Add("Затраты на товары", Sub() Kid(New repo_SeleCostsOutlay))
        M.Add("История движения устройств", Sub() Kid(New repo_SeleMove))
        M.Add("Список сопровождаемой техники", Sub() Kid(New repo_SeleList))
        M.Add("Затраты", Sub() Kid(New repo_SeleCostsAll))
        M.Add("Настройка программы", Sub() Dlg(New frmSetup))
        M.Add("Администрирование", Sub() Kid(New frmAdm))
        M.Add("Изменение пароля", Sub() Dlg(New frmCP))
        M.Add("Очистка баз данных", Sub() Dlg(New frmClearNew))
        M.Add("Перенос данных", Sub() Dlg(New frmRemove))
        M.Add("Проверка базы", Sub() Dlg(New frmTest))
        M.Add("Корзина устройств", Sub() Kid(New frmRecycleDevice))
        M.Add("Период по умолчанию", Sub() Dlg(New frmSavePeriod))
        M.Add("Журнал регистрации", Sub() Dlg(New frmFilter))
        M.Add("Активные пользователи", Sub() Active())
        M.Add("Объединение баз", Sub() Kid(New frmMerge))
        M.Add("Описание программы", Sub() show_html(instr_fileStart))
        M.Add("Активация программы", Sub() Dlg(New frmRegCode))
        M.Add("Свойства базы", Sub() Dlg(New frmCompression))
        M.Add("Каскадом", Sub() LayoutMdi(MdiLayout.Cascade))
        M.Add("Горизонтально", Sub() LayoutMdi(MdiLayout.TileHorizontal))
        M.Add("Вертикально", Sub() LayoutMdi(MdiLayout.TileVertical))
        ' Reference lists of frmSpr, caption=table.
        For Each p As String In ("Типы программного обеспечения=tblTypeProgram|Картотека складов=tblSprDepot|" & _
            "Картотека доменов=tblDomain|Производители оборудования=tblSprCorp|Картотека дополнений=tblSprDop|" & _
            "Национальности=tblSprNation|Гражданство=tblSprNationality|Семейное положение=tblSprFamilyStatus|" & _
            "Степени родства=tblSprRelation|Виды отпусков=tblSprTypeHoliday|Образование=tblSprEducation|" & _
            "Виды обучения=tblSprTypeTraining|Документы=tblSprDocuments|Должности=tblSprPost|" & _
            "Картотека единиц измерения=tblEdizm|Картотека причин установки=tblSprPlacing|" & _
            "Виды сервисного обслуживания=tblSprService|Картотека причин ликвидации=tblSprLiquidate|" & _
            "Характеристики драйверов=tblSprDriver|Картотека состояний=tblSprState").Split("|"c)
            Dim t As String = p.Split("="c)(1)
            M.Add(p.Split("="c)(0), Sub() ShowSpr(t, Me))
        Next
    End Sub

    ''' <summary>
    ''' A user whose domain name (set in frmAdm) is the operator's is signed on by frmP itself;
    ''' anyone else is asked. frmP ends the program on Cancel or after three failures, so it
    ''' returns only for a user who may work.
    ''' </summary>
    Private Sub login()
        Dim dr As DataRow = UserRow("fldDomUsName", user_fio)
        If dr IsNot Nothing Then UsName = loadText(dr, "fldUsName") : PUs1 = loadText(dr, "fldP") : UsDomName = True
        ' frmP submits itself at once while PUs2 is empty.
        PUs2 = user_fio
        Dim f As New frmP
        f.ShowDialog()
        f.Dispose()
        dr = UserRow("fldKodUsers", KodUs)
        If dr IsNot Nothing Then PEnableShow = loadBool(dr("fldShow")) : PEnableMod = loadBool(dr("fldMod")) : PEnableDele = loadBool(dr("fldDele"))
        SetMagazine(SEnter, MyName, "")
    End Sub

    Private Function UserRow(ByVal field As String, ByVal value As String) As DataRow
        Dim ds As New DataSet
        If TypeOfVersion = "0" Then
            Dim da As New OleDbDataAdapter("select * from tblUsers where " & field & "=? ", New OleDbConnection(S_Con))
            da.SelectCommand.Parameters.AddWithValue(field, If(value, ""))
            da.Fill(ds, "tblUsers")
        End If
        If TypeOfVersion = "1" Then
            Dim da As New SqlDataAdapter("select * from tblUsers where " & field & "=@v ", New SqlConnection(S_Con1))
            da.SelectCommand.Parameters.AddWithValue("@v", If(value, ""))
            da.Fill(ds, "tblUsers")
        End If
        If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return Nothing
        Return ds.Tables(0).Rows(0)
    End Function

    ''' <summary>
    ''' A caption in Tops starts a menu; "-" and the captions in Seps add a separator. The "Окно"
    ''' menu is WItem and holds only MW items, as MW.refrCheck expects; parent adds one for each
    ''' open MDI child after the layout items.
    ''' </summary>
    Private Sub make_menu()
        Dim top As MenuItem = Nothing, mi As MenuItem, s As String
        Dim n As Integer = 0
        Dim rights As HashSet(Of String) = MenuRights()
        Menu = New MainMenu
        While Arr_Menu(n, 0) <> ""
            s = Arr_Menu(n, 0)
            If Tops.IndexOf("|" & s & "|") >= 0 Then
                top = Menu.MenuItems.Add(s)
                top.Enabled = rights Is Nothing OrElse rights.Contains(s)
                If s = "Окно" Then
                    WItem = top
                    AddHandler WItem.Popup, AddressOf MW.fill
                End If
            Else
                If (s = "-" Or Seps.IndexOf("|" & s & "|") >= 0) And top.MenuItems.Count > 0 Then add_item(top, "-")
                If M.ContainsKey(s) Then
                    mi = add_item(top, s)
                    mi.Enabled = rights Is Nothing OrElse rights.Contains(s)
                    AddHandler mi.Click, AddressOf item_Click
                End If
            End If
            n = n + 1
        End While
        windowListSeparator = add_item(WItem, "-")
    End Sub

    ''' <summary>
    ''' The menu captions the user's group may use: those whose tblGrMenu row, as frmAdm sets it, has
    ''' fldItemE (no row: denied). Nothing for the administrators, who may use all.
    ''' </summary>
    Private Function MenuRights() As HashSet(Of String)
        If NameGr = Str_Name_Adm Then Return Nothing
        Dim ds As New DataSet
        If TypeOfVersion = "0" Then
            Dim da As New OleDbDataAdapter("select fldItemName from tblGrMenu where fldKodGr=? and fldItemE<>0 ", New OleDbConnection(S_Con))
            da.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            Dim da As New SqlDataAdapter("select fldItemName from tblGrMenu where fldKodGr=@g and fldItemE<>0 ", New SqlConnection(S_Con1))
            da.SelectCommand.Parameters.AddWithValue("@g", If(KodGr, ""))
            da.Fill(ds)
        End If
        ' fldItemName compares without case, as the query by name did.
        MenuRights = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        If ds.Tables.Count > 0 Then MenuRights.UnionWith(ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Function

    Private Function add_item(ByVal top As MenuItem, ByVal s As String) As MenuItem
        add_item = If(top Is WItem, New MW, New MenuItem)
        add_item.Text = s
        top.MenuItems.Add(add_item)
    End Function

    Private Sub item_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim s As String = CType(sender, MenuItem).Text
        SetMagazine(SEnterMenu, s, "")
        M(s).Invoke()
        SetMagazine(SExitMenu, s, "")
    End Sub

    Private Sub main_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        windowListSeparator.refrCheck()
    End Sub

    ''' <summary>
    ''' With "Показывать после старта устр., у которых истёк срок гарантии" set, the devices whose warranty
    ''' ends within PGarTo1 days or ended within the last PGarTo2 days open in frmShowDevice (PShowGarTo).
    ''' </summary>
    Private Sub main_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not PCGarTo Then Exit Sub
        d_x1 = Today.AddDays(-PGarTo2).ToShortDateString : d_x2 = Today.AddDays(PGarTo1).ToShortDateString
        strWhere = If(TypeOfVersion = "1", "tblDevice.fldGarTo >= @fldGarTo and tblDevice.fldGarTo <= @fldGarTo1", "tblDevice.fldGarTo >= ? and tblDevice.fldGarTo <= ?")
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "xxx"
        PShowGarTo = True
        Kid(New frmShowDevice)
        PShowGarTo = False : strWhere = ""
    End Sub

    Private Sub main_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        SetMagazine(SExit, MyName, "")
    End Sub

    Private Sub Kid(ByVal f As Form)
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' For dialogs, and for the filter dialogs that open their result as a child of their Owner.
    ''' </summary>
    Private Sub Dlg(ByVal f As Form)
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The workplace (place) or staff card; kod 1 and 2 first pick device models at workplaces or
    ''' with employees (frmShowSeleDevice), which then opens the card.
    ''' </summary>
    Private Sub People(ByVal place As Boolean, ByVal kod As Integer)
        PublicEnablePlace = place : PublicEnablePeople = Not place
        PublicEnableDepot = False : PublicEnableDevice = False : PublicEnableTree = False
        strKodPlace = "xxx" : strKodPeople = "xxx" : strKodDepot = "xxx" : strKodDevice = "xxx"
        kod_ShowDevice = kod
        If kod = 0 Then Kid(New frmSprPeopleNew) Else Dlg(New frmShowSeleDevice)
    End Sub

    ''' <summary>
    ''' frmShowPeople/frmShowPlace read the flag when built: set, they search without choosing.
    ''' </summary>
    Private Sub Seek(ByVal place As Boolean)
        EnSeekPlace = place : EnSeekPeople = Not place
        If place Then Kid(New frmShowPlace) Else Kid(New frmShowPeople)
        EnSeekPlace = False : EnSeekPeople = False
    End Sub

    ''' <summary>
    ''' The report on one workplace or employee, chosen first in frmShowPlace/frmShowPeople.
    ''' </summary>
    Private Sub Repo(ByVal place As Boolean)
        enable_SelectPlace = False : enable_SelectPeople = False : EnSeekPlace = False : EnSeekPeople = False
        If place Then Dlg(New frmShowPlace) Else Dlg(New frmShowPeople)
        If place And enable_SelectPlace Then Kid(New repo_place)
        If Not place And enable_SelectPeople Then Kid(New repo_people)
        enable_SelectPlace = False : enable_SelectPeople = False
    End Sub

    Private Sub Stock()
        strKodDepot = "xxx"
        Dlg(New frmShowOutlayDepot)
    End Sub

    ' The tree shows what stands in the period d_x1..d_x2 and the filters s_where1..3, as frmArrival sets them.
    Private Sub Tree()
        strKodDepot = "xxx" : strKodPlace = "xxx" : strKodPeople = "xxx"
        d_x1 = d_Def : d_x2 = Today : d_x1_r = d_Def : d_x2_r = Today
        s_where1 = "" : s_where2 = "" : s_where3 = ""
        Kid(New frmTree)
    End Sub

    Private Sub Changes()
        n_Comp = ""
        Kid(New frmShowChanges)
    End Sub

    Private Sub Active()
        TypeShowJur = True
        Kid(New frmMagazine)
        TypeShowJur = False
    End Sub
End Class
