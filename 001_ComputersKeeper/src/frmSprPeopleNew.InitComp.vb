Option Strict Off
Option Explicit On 
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.DirectoryServices
Imports System.Security.Principal

Partial Public Class frmSprPeopleNew
    Inherits parent

    ''' <summary>
    ''' Sets up the whole form in one pass. It fills image lists and list-view columns, sets button
    ''' and menu state from the GlobAccess rights arrays, and creates data adapters for the OleDb
    ''' path (TypeOfVersion "0") or the SqlClient path ("1"). It then loads the firm, shop, site,
    ''' people, place and depot tables into ds and builds the trv1 tree from them. The order
    ''' matters: every table the tree loop reads must be filled first, and the dsGr group tables
    ''' must exist before names are blanked. The people and place count checks can end the
    ''' application before any tree is built.
    ''' </summary>
    Private Sub init_comp()

        ' Keeps Label119's current foreground colour in lColor at start-up, before this method
        ' changes any other control.
        lColor = Label119.ForeColor
        ' --- Добавления не анимированных иконок изображений
        imlService.Images.Add(pctService.Image)
        ' Each view is bound to the image list that has just received the single picture from the
        ' matching picture box, so the view draws its items with that picture.
        trvPeopleService.ImageList = imlService
        imlPlaceService.Images.Add(pctPlaceService.Image)
        trvPlaceService.ImageList = imlPlaceService

        '--- Права на просмотр  
        ShowDev = False
        ' GlobAccess returns an array for tblDevice; this method reads only elements 1, 2 and 3
        ' and treats 0 as "not allowed". Example: if element 3 is 0 and elements 1 and 2 are
        ' non-zero, Button40 to Button43 are disabled, while Button39 and Button36 keep the state
        ' the designer gave them.
        ArrGlF1Dev = GlobAccess("tblDevice")
        If ArrGlF1Dev(3) = 0 Then
            Button40.Enabled = False
            Button41.Enabled = False
            Button43.Enabled = False
            Button42.Enabled = False
        End If
        ' Element 1 alone governs Button39; any non-zero value leaves it as it was.
        If ArrGlF1Dev(1) = 0 Then
            Button39.Enabled = False
        End If
        ' Element 2 alone governs Button36, checked independently of the other two elements.
        If ArrGlF1Dev(2) = 0 Then
            Button36.Enabled = False
        End If

        '--- Добавления не анимированных иконок устройств (вкладка "Устройств")
        trv1dev.ImageList = iml1Dev
        ' The error list for device groups draws its rows with the picture taken from pct1dev.
        iml2Dev.Images.Add(pct1dev.Image)
        lsv1dev.SmallImageList = iml2Dev
        ' Details view is required for the column header added next to appear; in the other
        ' ListView views the column collection is not drawn.
        lsv1dev.View = View.Details
        ' A single 1000-pixel column holds the error text for a whole device group, so long
        ' messages stay readable without resizing the column.
        lsv1dev.Columns.Add("Ошибки, возникшие в ходе выполнения обработки группы устройств", 1000, _
        HorizontalAlignment.Left)

        '--- Соединение с базами данных вкладка "Устройств"
        If TypeOfVersion = "0" Then
            ' OleDb path. Every OleDb adapter in this method shares the one connection c built
            ' from S_Con. Each adapter is paired with its own command builder, which derives
            ' insert, update and delete commands from that adapter's single-table select.
            c = New OleDb.OleDbConnection(S_Con)
            ' Filtering on a literal key gives dsDev a table with the full tblDevice column
            ' layout, while only rows carrying that literal key can arrive.
            daDev = New OleDb.OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cmDev = New OleDb.OleDbCommandBuilder(daDev)
            ' No table name is given here, so the rows go to the adapter's default table mapping.
            ' The SqlClient path instead fills a table named tblDevice, so any lookup of this
            ' table by name depends on which path ran.
            daDev.Fill(dsDev)
            da1Dev = New OleDb.OleDbDataAdapter("select * from tblHistoryMove where fldKodMove='xxx' ", c)
            cm1Dev = New OleDb.OleDbCommandBuilder(da1Dev)
            ' The same literal-key pattern loads the tblHistoryMove columns into dsDev under that
            ' table's own name.
            da1Dev.Fill(dsDev, "tblHistoryMove")
            ' Both da2Dev and da3Dev receive a select and a command builder but are not filled in
            ' this method.
            da2Dev = New OleDb.OleDbDataAdapter("select * from tblSprPlace  ", c)
            cm2Dev = New OleDb.OleDbCommandBuilder(da2Dev)
            da3Dev = New OleDb.OleDbDataAdapter("select * from tblSprPeople  ", c)
            cm3Dev = New OleDb.OleDbCommandBuilder(da3Dev)
            ' A second device adapter with the same literal-key select fills a separate table,
            ' tblDevice1. Two copies of device rows can therefore be held in dsDev, each updatable
            ' through its own builder.
            da4Dev = New OleDb.OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cm4Dev = New OleDb.OleDbCommandBuilder(da4Dev)
            da4Dev.Fill(dsDev, "tblDevice1")
        End If
        ' SqlClient path, mirroring the OleDb one with connection cSQL built from S_Con1. The two
        ' If blocks are independent, so a TypeOfVersion other than "0" or "1" creates none of
        ' these adapters.
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQLDev = New SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQLDev = New SqlClient.SqlCommandBuilder(daSQLDev)
            ' On this path the first device table is named tblDevice explicitly.
            daSQLDev.Fill(dsDev, "tblDevice")
            daSQL1Dev = New SqlClient.SqlDataAdapter("select * from tblHistoryMove where fldKodMove='xxx' ", cSQL)
            cmSQL1Dev = New SqlClient.SqlCommandBuilder(daSQL1Dev)
            daSQL1Dev.Fill(dsDev, "tblHistoryMove")
            daSQL2Dev = New SqlClient.SqlDataAdapter("select * from tblSprPlace  ", cSQL)
            cmSQL2Dev = New SqlClient.SqlCommandBuilder(daSQL2Dev)
            daSQL3Dev = New SqlClient.SqlDataAdapter("select * from tblSprPeople  ", cSQL)
            cmSQL3Dev = New SqlClient.SqlCommandBuilder(daSQL3Dev)
            daSQL4Dev = New SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQL4Dev = New SqlClient.SqlCommandBuilder(daSQL4Dev)
            daSQL4Dev.Fill(dsDev, "tblDevice1")
        End If


        ' When SelDev holds a node, it is selected again in the device tree and the tree takes the
        ' keyboard focus.
        If Not SelDev Is Nothing Then
            trv1dev.SelectedNode = SelDev
            trv1dev.Select()
        End If

        ' -- Максимальное число
        maxPeople = count_People
        ' Both limits are read before any people or place rows load, because the load steps
        ' compare their row counts against maxPeople and maxPlace and end the application when a
        ' limit is exceeded.
        maxPlace = count_Place

        '--- Заголовки (вкладка "Компьютеры")
        If EnablePeople Then Me.Text = "Картотека сотрудников"
        ' The title is chosen by successive overwrites. With EnablePeople and EnablePlace both
        ' true, the third assignment wins and gives the combined title. With neither flag set, the
        ' form keeps its existing text.
        If EnablePlace Then Me.Text = "Картотека рабочих мест"
        If EnablePlace And EnablePeople Then Me.Text = "Картотека сотрудников и рабочих мест"
        ' The context-menu hint is appended to whichever title the previous lines left, including
        ' the form's existing text when neither flag was set.
        Me.Text = Me.Text + " ( для добавления записей используйте контекстное меню )"
        ' EnableTree replaces the whole title with the device title, which carries its own copy of
        ' the hint, so the title built above is discarded.
        If EnableTree Then
            Me.Text = "Устройства ( для добавления записей используйте контекстное меню )"
        End If

        '---Подготовка изображений
        trv1.ImageList = iml
        ' iml is the list for trv1 and grows during the tree loop, which adds one image per node.
        ' The other four lists serve their own trees.
        trv2.ImageList = iml2
        trv3.ImageList = iml3
        TreeView2.ImageList = iml2P
        TreeView1.ImageList = iml3P

        '---Сетевые парметры
        iml1.Images.Add(ptcp.Image)
        ' lsv1 shows network settings in Details view with eight columns: address, mask, gateway,
        ' two DNS servers, MAC, parameters and additional data. Widths are in pixels.
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add("IP адрес", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Маска", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Шлюз", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("DNS1", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("DNS2", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("MAC", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Параметры", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительные", 150, HorizontalAlignment.Left)

        '--- Сведения о сотруднике (члены семьи) (вкладка "Персонал")
        imlFamily.Images.Add(pctFamily.Image)
        ' Each personnel list view (family, holidays, training, work book, documents) follows one
        ' pattern: one picture into its image list, Details view, then columns. Column order is
        ' the order of ListViewItem subitems, so code that fills these lists must add subitems in
        ' exactly this order. Modification date, user and operator always come last.
        lsvFamily.SmallImageList = imlFamily
        lsvFamily.View = View.Details
        lsvFamily.Columns.Add("Дата рождения", 100, HorizontalAlignment.Left)
        lsvFamily.Columns.Add("Степень родства", 110, HorizontalAlignment.Left)
        lsvFamily.Columns.Add("ФИО", 120, HorizontalAlignment.Left)
        lsvFamily.Columns.Add("Дополнительно", 150, HorizontalAlignment.Left)
        lsvFamily.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsvFamily.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvFamily.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        '--- Сведения о сотруднике (отпуска) (вкладка "Персонал")
        imlHoliday.Images.Add(pctHoliday.Image)
        ' Holiday list: start and end dates are centred, like every date column in these lists,
        ' while text columns are left-aligned.
        lsvHoliday.SmallImageList = imlHoliday
        lsvHoliday.View = View.Details
        lsvHoliday.Columns.Add("Дата начала", 100, HorizontalAlignment.Center)
        lsvHoliday.Columns.Add("Дата окончания", 100, HorizontalAlignment.Center)
        lsvHoliday.Columns.Add("Вид отпуска", 120, HorizontalAlignment.Left)
        lsvHoliday.Columns.Add("Дополнительно", 150, HorizontalAlignment.Left)
        lsvHoliday.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsvHoliday.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvHoliday.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        '--- Сведения о сотруднике (обучение) (вкладка "Персонал")
        imlTraining.Images.Add(pctTraining.Image)
        ' Training list: same layout as the holiday list, with the training type in the third
        ' column.
        lsvTraining.SmallImageList = imlTraining
        lsvTraining.View = View.Details
        lsvTraining.Columns.Add("Дата начала", 100, HorizontalAlignment.Center)
        lsvTraining.Columns.Add("Дата окончания", 100, HorizontalAlignment.Center)
        lsvTraining.Columns.Add("Вид обучения", 120, HorizontalAlignment.Left)
        lsvTraining.Columns.Add("Дополнительно", 150, HorizontalAlignment.Left)
        lsvTraining.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsvTraining.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvTraining.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        '--- Сведения о сотруднике (трудовая книжка) (вкладка "Персонал")
        imlWorkBook.Images.Add(pctWorkBook.Image)
        ' The work-book list has eight columns: hiring and dismissal dates, position,
        ' organisation, note, then the three common trailing columns.
        lsvWorkBook.SmallImageList = imlWorkBook
        lsvWorkBook.View = View.Details
        lsvWorkBook.Columns.Add("Дата приёма", 100, HorizontalAlignment.Center)
        lsvWorkBook.Columns.Add("Дата увольнения", 100, HorizontalAlignment.Center)
        lsvWorkBook.Columns.Add("Должность", 120, HorizontalAlignment.Left)
        lsvWorkBook.Columns.Add("Организация", 120, HorizontalAlignment.Left)
        lsvWorkBook.Columns.Add("Дополнительно", 150, HorizontalAlignment.Left)
        lsvWorkBook.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsvWorkBook.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvWorkBook.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        ' s_sort serves as an empty sort expression for the group look-ups below. i holds the
        ' DataTable.Select filter text that is rebuilt at each level of the tree loop.
        Dim s_sort As String = EmptyString
        Dim i As String
        '--- Сведения о сотруднике (компания) (вкладка "Персонал")
        Set_RecDate(EmptyString, txtD1W)
        ' Set_RecDate receives an empty value for the start and end date controls of the company
        ' section. The same is done for the documents and holiday sections before their note boxes
        ' are cleared.
        Set_RecDate(EmptyString, txtD2W)
        txtCompany.Text = EmptyString
        txtNoteW.Text = EmptyString
        ' AddHandler does not check for duplicates. Running init_comp a second time on the same
        ' form would attach RefrTxt again, and it would then run twice for each Leave.
        AddHandler txtCompany.Leave, AddressOf RefrTxt
        AddHandler txtNoteW.Leave, AddressOf RefrTxt

        '--- Сведения о сатруднике (документы) (вкладка "Персонал")
        imlDocuments.Images.Add(pctDocuments.Image)
        ' Document list: series and number are narrow centred columns ahead of the issue date and
        ' the issuing body.
        lsvDocuments.SmallImageList = imlDocuments
        lsvDocuments.View = View.Details
        lsvDocuments.Columns.Add("Вид документа", 130, HorizontalAlignment.Left)
        lsvDocuments.Columns.Add("Серия", 50, HorizontalAlignment.Center)
        lsvDocuments.Columns.Add("Номер", 60, HorizontalAlignment.Center)
        lsvDocuments.Columns.Add("Дата выдачи", 100, HorizontalAlignment.Center)
        lsvDocuments.Columns.Add("Кем выдан", 150, HorizontalAlignment.Left)
        lsvDocuments.Columns.Add("Дополнительно", 150, HorizontalAlignment.Left)
        lsvDocuments.Columns.Add("Дата модификации", 120, HorizontalAlignment.Center)
        lsvDocuments.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsvDocuments.Columns.Add("Оператор", 150, HorizontalAlignment.Left)
        ' The document section's date controls and note start empty, and the note box is wired to
        ' RefrTxt like the other text boxes.
        Set_RecDate(EmptyString, txtD1T)
        Set_RecDate(EmptyString, txtD2T)
        txtNoteT.Text = EmptyString
        AddHandler txtNoteT.Leave, AddressOf RefrTxt

        '--- Сведения о сатруднике (отпуска) (вкладка "Персонал")
        Set_RecDate(EmptyString, txtD1H)
        ' The holiday section's date controls and note are reset in the same way.
        Set_RecDate(EmptyString, txtD2H)
        txtNoteH.Text = EmptyString
        AddHandler txtNoteH.Leave, AddressOf RefrTxt

        '--- Установка пустых полей состояния (вкладка "Компьютеры")
        txtIp.Text = EmptyString
        ' Network and place fields on the computers tab are blanked, so they start empty whatever
        ' text the designer gave them.
        txtM.Text = EmptyString
        txtSh.Text = EmptyString
        txtDns1.Text = EmptyString
        txtDns2.Text = EmptyString
        txtMac.Text = EmptyString
        txtPar.Text = EmptyString
        txtDopI.Text = EmptyString
        txtNameP.Text = EmptyString
        txtHar.Text = EmptyString
        txtAdrP.Text = EmptyString
        txtPhoneP.Text = EmptyString
        txtEMailP.Text = EmptyString
        txtFaxP.Text = EmptyString
        txtNetNameP.Text = EmptyString
        txtAddNetP.Text = EmptyString
        txtNoteP.Text = EmptyString
        txtNFileP.Text = EmptyString

        '--- Установка пустых полей состояния (вкладка "Подразделения")
        txtNameD.Text = EmptyString
        ' The department fields are blanked in the same way before any department is shown.
        txtAdrD.Text = EmptyString
        txtFioD.Text = EmptyString
        txtNoteD.Text = EmptyString

        '--- Установка пустых полей состояния (вкладка "Сотрудники")
        txtNFileI.Text = EmptyString
        ' The employee file fields are cleared first. After them comes a long run of AddHandler
        ' calls that wire RefrTxt to the Leave event of department, place, network and employee
        ' boxes alike, so one handler serves all of them.
        txtNFileIP.Text = EmptyString
        txtNPrik.Text = EmptyString
        txtR.Text = EmptyString
        AddHandler txtNPrik.Leave, AddressOf RefrTxt
        AddHandler txtR.Leave, AddressOf RefrTxt
        AddHandler txtNameD.Leave, AddressOf RefrTxt
        AddHandler txtAdrD.Leave, AddressOf RefrTxt
        AddHandler txtFioD.Leave, AddressOf RefrTxt
        AddHandler txtNoteD.Leave, AddressOf RefrTxt
        AddHandler txtNameP.Leave, AddressOf RefrTxt
        AddHandler txtHar.Leave, AddressOf RefrTxt
        AddHandler txtAdrP.Leave, AddressOf RefrTxt
        AddHandler txtPhoneP.Leave, AddressOf RefrTxt
        AddHandler txtEMailP.Leave, AddressOf RefrTxt
        AddHandler txtFaxP.Leave, AddressOf RefrTxt
        AddHandler txtNetNameP.Leave, AddressOf RefrTxt
        AddHandler txtAddNetP.Leave, AddressOf RefrTxt
        AddHandler txtNoteP.Leave, AddressOf RefrTxt
        AddHandler txtNFileP.Leave, AddressOf RefrTxt
        AddHandler txtIp.Leave, AddressOf RefrTxt
        AddHandler txtM.Leave, AddressOf RefrTxt
        AddHandler txtSh.Leave, AddressOf RefrTxt
        AddHandler txtDns1.Leave, AddressOf RefrTxt
        AddHandler txtDns2.Leave, AddressOf RefrTxt
        AddHandler txtMac.Leave, AddressOf RefrTxt
        AddHandler txtPar.Leave, AddressOf RefrTxt
        AddHandler txtDopI.Leave, AddressOf RefrTxt
        ' The employee boxes get their handlers before they are cleared below. Setting Text does
        ' not raise Leave, so the clearing does not run RefrTxt.
        AddHandler txtFio.Leave, AddressOf RefrTxt
        AddHandler txtTn.Leave, AddressOf RefrTxt
        AddHandler txtAdrS.Leave, AddressOf RefrTxt
        AddHandler txtNetName.Leave, AddressOf RefrTxt
        AddHandler txtPhoneS.Leave, AddressOf RefrTxt
        AddHandler txtDol.Leave, AddressOf RefrTxt
        AddHandler txtNoteS.Leave, AddressOf RefrTxt
        AddHandler txtSerP.Leave, AddressOf RefrTxt
        AddHandler txtNP.Leave, AddressOf RefrTxt
        AddHandler txtNv.Leave, AddressOf RefrTxt
        AddHandler TextBox5.Leave, AddressOf RefrTxt
        AddHandler txtInnS.Leave, AddressOf RefrTxt
        AddHandler txtSot.Leave, AddressOf RefrTxt
        AddHandler txtPad.Leave, AddressOf RefrTxt
        AddHandler txtFaxS.Leave, AddressOf RefrTxt
        AddHandler txtEMailS.Leave, AddressOf RefrTxt
        AddHandler txtAddNetName.Leave, AddressOf RefrTxt
        AddHandler txtNFile.Leave, AddressOf RefrTxt
        AddHandler txtNFile1.Leave, AddressOf RefrTxt
        AddHandler txtNFile2.Leave, AddressOf RefrTxt
        AddHandler txtNFileI.Leave, AddressOf RefrTxt
        AddHandler txtNFileIP.Leave, AddressOf RefrTxt

        '--- Установка пустых полей состояния (вкладка "Сотрудники")
        txtFio.Text = EmptyString
        ' Employee fields on the staff tab start empty.
        txtTn.Text = EmptyString
        txtAdrS.Text = EmptyString
        txtNetName.Text = EmptyString
        txtPhoneS.Text = EmptyString
        txtDol.Text = EmptyString
        txtNoteS.Text = EmptyString
        ' DateTimePicker.Value expects a Date. With Option Strict Off, the short date string is
        ' converted back using the current culture, so the picker receives today's date at
        ' midnight.
        txtDatePr.Value = Today.ToShortDateString
        txtDateUv.Value = Today.ToShortDateString
        txtSerP.Text = EmptyString
        txtNP.Text = EmptyString
        txtNv.Text = EmptyString
        TextBox5.Text = EmptyString
        txtDateV.Value = Today.ToShortDateString
        txtInnS.Text = EmptyString
        ' These three are check boxes and start unchecked.
        txtOm.Checked = False
        txtSm.Checked = False
        txtDm.Checked = False
        txtSot.Text = EmptyString
        txtPad.Text = EmptyString
        txtFaxS.Text = EmptyString
        txtEMailS.Text = EmptyString
        txtAddNetName.Text = EmptyString
        txtNFile.Text = EmptyString
        txtNFile1.Text = EmptyString
        txtNFile2.Text = EmptyString


        '--- Установка пустых полей состояния (вкладка "Контрагенты")
        AddHandler tXtBoss.Leave, AddressOf RefrTxt
        ' Counterparty tab: the handlers are attached first and the values blanked afterwards, the
        ' same order as on the other tabs.
        AddHandler TxtFax.Leave, AddressOf RefrTxt
        AddHandler txtUAdr.Leave, AddressOf RefrTxt
        AddHandler txtInn.Leave, AddressOf RefrTxt
        AddHandler txtOKpo.Leave, AddressOf RefrTxt
        AddHandler txtOKNX.Leave, AddressOf RefrTxt
        AddHandler txtKPP.Leave, AddressOf RefrTxt
        AddHandler txtBank.Leave, AddressOf RefrTxt
        AddHandler txtRs.Leave, AddressOf RefrTxt
        AddHandler txtBik.Leave, AddressOf RefrTxt
        AddHandler txtKs.Leave, AddressOf RefrTxt
        AddHandler txtBux.Leave, AddressOf RefrTxt
        AddHandler txtPhone.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt
        AddHandler txtAdr.Leave, AddressOf RefrTxt
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtEmail.Leave, AddressOf RefrTxt

        ' Every counterparty field starts empty, so nothing from the designer survives into a new
        ' record.
        tXtBoss.Text = EmptyString
        TxtFax.Text = EmptyString
        txtUAdr.Text = EmptyString
        txtInn.Text = EmptyString
        txtOKpo.Text = EmptyString
        txtOKNX.Text = EmptyString
        txtKPP.Text = EmptyString
        txtBank.Text = EmptyString
        txtRs.Text = EmptyString
        txtBik.Text = EmptyString
        txtKs.Text = EmptyString
        txtBux.Text = EmptyString
        txtPhone.Text = EmptyString
        txtNote.Text = EmptyString
        txtAdr.Text = EmptyString
        txtName.Text = EmptyString
        txtEmail.Text = EmptyString
        ' The registration date defaults to today through the same string-to-Date conversion as
        ' the other pickers.
        txtRegDate.Value = Today.ToShortDateString

        ' With Option Strict Off, the integer 0 is converted to the text "0".
        txtCount.Text = 0

        ' The combo box has exactly two items. SelectedIndex 0 makes the first one the default, so
        ' a new record never starts with no choice made.
        cmbSex.Items.Add("М")
        cmbSex.Items.Add("Ж")
        cmbSex.SelectedIndex = 0

        ' The birth date picker also starts at today's date.
        txtDateBirth.Value = Today.ToShortDateString


        '--- Установка пустых полей состояния (вкладка "Персонал")
        txtPlaceRegistr.Text = EmptyString
        ' The two address fields on the personnel tab are cleared. txtNameF and txtNoteF receive
        ' handlers but keep their current text.
        txtPlaceResiden.Text = EmptyString
        AddHandler txtPlaceRegistr.Leave, AddressOf RefrTxt
        AddHandler txtPlaceResiden.Leave, AddressOf RefrTxt
        AddHandler txtNameF.Leave, AddressOf RefrTxt
        AddHandler txtNoteF.Leave, AddressOf RefrTxt
     
        '---Чтение прав доступа (вкладка "Компьютеры")
        ArrGlF1 = GlobAccess("tblSprFirm")
        ' These arrays come from GlobAccess for each table. In this method, element 0 decides
        ' whether a tree level is built, element 2 whether a context-menu item is shown, and
        ' element 3 whether the save button is enabled. The arrays for the additional and
        ' personnel tables are only stored here.
        ArrGlF2 = GlobAccess("tblSprShop")
        ArrGlF3 = GlobAccess("tblSite")
        ArrGlF4 = GlobAccess("tblSprPeople")
        ArrGlF5 = GlobAccess("tblSprPlace")
        ArrGlF6 = GlobAccess("tblSprDepot")
        ArrGlAddPlace = GlobAccess("tblAddPlace")
        ArrGlAddNet = GlobAccess("tblAddNet")
        ArrGlAddPeople = GlobAccess("tblAddPeople")
        ArrGlPlaceServicePeople = GlobAccess("tblPlaceServicePeople")
        ArrGlPeopleServicePeople = GlobAccess("tblPeopleServicePeople")
        ArrGlDocuments = GlobAccess("tblDocuments")
        ArrGlFamily = GlobAccess("tblFamily")
        ArrGlHoliday = GlobAccess("tblHoliday")
        ArrGlTraining = GlobAccess("tblTraining")
        ArrGlWorkBook = GlobAccess("tblWorkBook")

        'Меню
        MenuItem1.Visible = ArrGlF1(2) 'контекстного меню юр. лица
        ' Visible takes the array element directly. With Option Strict Off, 0 becomes False and
        ' any non-zero value True.
        MenuItem2.Visible = ArrGlF2(2) 'контекстного меню магазина
        MenuItem3.Visible = ArrGlF3(2) 'контекстного меню локальной сети
        MenuItem4.Visible = ArrGlF4(2) 'контекстного меню сотрудников
        MenuItem5.Visible = ArrGlF5(2) 'контекстного меню рабочих мест
        MenuItem10.Visible = ArrGlF6(2) 'контекстного меню подразделений

        ' Element 3 of the people array decides whether Button17 can be pressed.
        Button17.Enabled = ArrGlF4(3) ' Кнопка сохранение 
        '-----------------------------------------------------------------

        If TypeOfVersion = "0" Then
            ' Firm adapter, with three cases. Outside tree mode with an empty strWhere, all firms
            ' load. Outside tree mode with a filter, only firms with a place or person whose
            ' device matches strWhere load. In tree mode, firms with a device in the date ranges
            ' load. strWhere is inserted as raw SQL inside the EXISTS, so it may use columns of
            ' tblDevice, tblSprType, tblSprModel and the place or people table.
            da1 = New OleDb.OleDbDataAdapter("select tblSprFirm.* from tblSprFirm ", c)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            If EnableTree = False Then
                If strWhere <> "" Then
                    ' The joins are nested in parentheses as the Jet/Access SQL dialect requires
                    ' for several INNER JOINs. With both flags set, the two EXISTS tests are
                    ' joined by OR. EnablePeople alone gives "... WHERE (EXISTS(...people...))".
                    ' With neither flag set, no WHERE is added and every firm loads, even with a
                    ' non-empty strWhere.
                    If EnablePlace Then da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and " + _
                    "(" + strWhere + "))) "
                    ' IIf picks " OR " when a place clause already opened the WHERE, and " WHERE "
                    ' otherwise. IIf evaluates both arguments, which is harmless here because both
                    ' are literals.
                    If EnablePeople Then da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                'загрузим все устройства, входящие в группу
                da1.SelectCommand.CommandText = " SELECT DistinctRow tblSprFirm.* FROM " + _
                " tblSprFirm, tblSprShop, tblsite," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblDevice, tblSprType, tblSprModel where " + _
                " tblDevice.fldKodFirm=tblSprFirm.fldKodFirm and tblDevice.fldKodShop=tblSprShop.fldKodShop and tblDevice.fldKodSite=tblSite.fldKodSite" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where + " "
                ' In tree mode the select joins firm, shop, site, device, type and model, with
                ' DistinctRow removing duplicate firms caused by several devices. OleDb binds "?"
                ' markers by position, not by name. The parameters must therefore be added in the
                ' order the markers appear: posting date from and to, placing date from and to,
                ' then the warranty bounds. Reordering these calls would compare each column
                ' against the wrong date.
                da1.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                da1.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                da1.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                ' The warranty bounds are added only when EnGar put the two extra markers into the
                ' text, which keeps the marker count and the parameter count equal.
                If EnGar Then
                    da1.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                    da1.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                End If
            End If
            ' The ORDER BY is appended after any WHERE or extra conditions, so it applies in all
            ' three cases. This also means s_where must only add conditions, beginning with a
            ' connective such as "and", and never add its own ORDER BY.
            da1.SelectCommand.CommandText = da1.SelectCommand.CommandText + " order by tblSprFirm.fldName"
            ' Without a table name, the firm rows go to the default table mapping. The tree loop
            ' reads firms through ds.Tables(0), which is this table only if ds held no table
            ' before this fill.
            da1.Fill(ds)

            ' After the fill, the select is reset to a plain single-table query and the parameters
            ' are cleared. A command builder derives its commands from the current select when
            ' they are first needed, and the joined or filtered forms above are not usable for
            ' that. Any later Fill through this adapter also loads every firm.
            da1.SelectCommand.CommandText = "select * from tblSprFirm"
            da1.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------
            da2 = New OleDb.OleDbDataAdapter("select tblSprShop.* from tblSprShop ", c)
            ' Shop adapter with the same three cases as the firm adapter, linking places, people
            ' and devices through fldKodShop instead of fldKodFirm.
            cm2 = New OleDb.OleDbCommandBuilder(da2)
            If EnableTree = False Then
                If strWhere <> "" Then
                    If EnablePlace Then da2.SelectCommand.CommandText = da2.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprShop.fldKodShop=tblSprPlace.fldKodShop and " + _
                    "(" + strWhere + "))) "
                    ' The people clause is joined with OR when a place clause exists, exactly as
                    ' for firms.
                    If EnablePeople Then da2.SelectCommand.CommandText = da2.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprShop.fldKodShop=tblSprPeople.fldKodShop and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                da2.SelectCommand.CommandText = " SELECT DistinctRow tblSprShop.* FROM " + _
                "tblSprFirm, tblSprShop, tblsite, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblSprType, tblSprModel where " + _
                " tblSprFirm.fldKodFirm=tbldevice.fldKodFirm and tbldevice.fldKodShop=tblSprShop.fldKodShop and tbldevice.fldKodSite=tblSite.fldKodSite" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where + " "
                ' The positional parameter order matches the markers in the tree-mode shop query:
                ' posting dates, placing dates, then the optional warranty dates.
                da2.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                da2.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                da2.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    da2.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                    da2.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                End If
            End If
            da2.SelectCommand.CommandText = da2.SelectCommand.CommandText + " order by tblSprShop.fldName "
            ' The shop rows are filled into a table named tblSprShop, the name the tree loop
            ' selects from.
            da2.Fill(ds, "tblSprShop")

            ' The select is reset to the plain table and the parameters are dropped, for the same
            ' reason as for firms.
            da2.SelectCommand.CommandText = "select * from tblSprShop"
            da2.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------
            da3 = New OleDb.OleDbDataAdapter("select tblSite.* from tblSite ", c)
            ' Site adapter. It follows the firm and shop pattern, linking through fldKodSite, and
            ' sorts by fldNameSite, the column the tree loop also sorts on.
            cm3 = New OleDb.OleDbCommandBuilder(da3)
            If EnableTree = False Then
                If strWhere <> "" Then
                    If EnablePlace Then da3.SelectCommand.CommandText = da3.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM ((tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSite.fldKodSite=tblSprPlace.fldKodSite and " + _
                    "(" + strWhere + "))) "
                    ' The people clause for sites is appended after the place clause with OR, or
                    ' opens the WHERE when EnablePlace is false.
                    If EnablePeople Then da3.SelectCommand.CommandText = da3.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM ((tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople) INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSite.fldKodSite=tblSprPeople.fldKodSite and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                da3.SelectCommand.CommandText = " SELECT DistinctRow tblSite.* FROM " + _
                "tblSprFirm, tblSprShop, tblsite, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblSprType, tblSprModel where " + _
                "  tblSprFirm.fldKodFirm=tblDevice.fldKodFirm and tbldevice.fldKodShop=tblSprShop.fldKodShop and tbldevice.fldKodSite=tblSite.fldKodSite" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where + " "
                ' The same positional order applies: posting range, placing range, then the
                ' warranty range only when EnGar is set.
                da3.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                da3.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                da3.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    da3.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                    da3.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                End If
            End If

            da3.SelectCommand.CommandText = da3.SelectCommand.CommandText + " order by tblSite.fldNameSite"
            ' The sites land in tblSite; tree building filters this table by firm and shop code
            ' for each shop node.
            da3.Fill(ds, "tblSite")

            ' The select is reset to the single-table form after filling.
            da3.SelectCommand.CommandText = "select * from tblSite"
            da3.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------------
            da4 = New OleDb.OleDbDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", c)
            ' The literal-key fill creates tblSprPeople with its columns even when EnablePeople is
            ' false, so later code can address the table by name.
            cm4 = New OleDb.OleDbCommandBuilder(da4)
            da4.Fill(ds, "tblSprPeople")
            If EnablePeople Then
                ' The rows from the literal-key fill are removed before the real load, so the
                ' refill does not add to them. Any exception from Clear is swallowed.
                Try : ds.Tables("tblSprPeople").Clear() : Catch ex As Exception : End Try
                If EnableTree = False Then
                    da4.SelectCommand.CommandText = "select tblSprPeople.* from tblSprPeople "
                    If strWhere <> "" Then
                        ' The people filter needs only the device, type and model tables, because
                        ' the device row carries fldKodPeople directly.
                        da4.SelectCommand.CommandText = da4.SelectCommand.CommandText + " WHERE " + _
                        "(EXISTS (SELECT * FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                        "tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and " + _
                        "(" + strWhere + "))) "
                    End If
                Else
                    ' In tree mode, a person must belong to a firm, shop and site through their
                    ' own codes and own a device in the date ranges. s_where2 is appended in place
                    ' of s_where, so it may use the people table's columns.
                    da4.SelectCommand.CommandText = " SELECT DistinctRow tblSprPeople.* FROM " + _
                    "tblSprShop,tblsite,tblsprfirm, tblSprPeople,tbldevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                    "tblsprtype,tblsprmodel where " + _
                    "tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprshop.fldkodshop=tblsprpeople.fldkodshop and tblsite.fldkodsite=tblsprpeople.fldkodsite and tbldevice.fldkodpeople=tblsprpeople.fldkodpeople " + _
                    "and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel " + _
                    IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                    IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                    " and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " + _
                    IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where2 + " "
                    ' The OleDb positional binding again requires the posting, placing and
                    ' optional warranty parameters in exactly this order.
                    da4.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                    da4.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                    da4.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                    da4.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                    If EnGar Then
                        da4.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                        da4.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                    End If
                End If
                da4.SelectCommand.CommandText = da4.SelectCommand.CommandText + " order by tblSprPeople.fldFio"
                da4.Fill(ds, "tblSprPeople")
                ' An equal count passes, while one row more than the limit stops everything.
                ' Example: with maxPeople 100 and 101 rows, the message shows s5 followed by
                ' "100"; Str gives " 100" with a leading space, which Trim removes. End then
                ' terminates the application immediately, without the normal form closing
                ' sequence.
                If ds.Tables("tblSprPeople").Rows.Count > maxPeople Then
                    MsgBox(s5 + Trim(Str(maxPeople)), MsgBoxStyle.Exclamation, s4)
                    End
                End If
                ' After a successful load the select is reset to the plain table and the
                ' parameters are cleared, as for the tables above.
                da4.SelectCommand.CommandText = "select * from tblSprPeople"
                da4.SelectCommand.Parameters.Clear()

            End If

            '-----------------------------------------------------------------------

            da5 = New OleDb.OleDbDataAdapter("select * from tblSprPlace where fldKodPlace='xxx' order by fldName", c)
            ' Places follow the people pattern: a literal-key fill for the columns, then, if
            ' EnablePlace is set, a clear and a filtered refill with s_where1, a maxPlace check
            ' and a reset.
            cm5 = New OleDb.OleDbCommandBuilder(da5)
            da5.Fill(ds, "tblSprPlace")
            If EnablePlace Then
                Try : ds.Tables("tblSprPlace").Clear() : Catch ex As Exception : End Try
                If EnableTree = False Then
                    da5.SelectCommand.CommandText = "select tblSprPlace.* from tblSprPlace "
                    If strWhere <> "" Then
                        ' A place matches when one of its devices, joined with type and model,
                        ' satisfies strWhere.
                        da5.SelectCommand.CommandText = da5.SelectCommand.CommandText + " WHERE " + _
                        "(EXISTS (SELECT * FROM (tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                        "tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and " + _
                        "(" + strWhere + "))) "
                    End If
                Else

                    ' In tree mode, a place must belong to a firm, shop and site through its own
                    ' codes and hold a device in the date ranges, with s_where1 appended as extra
                    ' conditions.
                    da5.SelectCommand.CommandText = " SELECT distinctrow tblsprplace.* FROM " + _
                     "tblSprShop,tblsite,tblsprfirm, tblSprPlace,tbldevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                     "tblsprtype,tblsprmodel where " + _
                     "tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprshop.fldkodshop=tblsprplace.fldkodshop and tblsite.fldkodsite=tblsprplace.fldkodsite and tbldevice.fldkodplace=tblsprplace.fldkodplace " + _
                     "and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel " + _
                    IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                    IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                    " and tbldevice.flddatepost>=? and tbldevice.flddatepost<=? and tbldevice.flddateplacing>=? and tbldevice.flddateplacing<=? " + _
                    IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where1 + " "
                    ' The same positional parameter order as for people.
                    da5.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                    da5.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                    da5.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                    da5.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                    If EnGar Then
                        da5.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                        da5.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                    End If
                End If
                da5.SelectCommand.CommandText = da5.SelectCommand.CommandText + " order by tblSprPlace.fldName"
                da5.Fill(ds, "tblSprPlace")
                ' The same limit rule as for people, using maxPlace and the message parts s3 and
                ' s4P; exceeding the limit ends the application.
                If ds.Tables("tblSprPlace").Rows.Count > maxPlace Then
                    MsgBox(s3 + Trim(Str(maxPlace)), MsgBoxStyle.Exclamation, s4P)
                    End
                End If
                ' The select is reset to the plain place table for later use by the command
                ' builder.
                da5.SelectCommand.CommandText = "select * from tblSprPlace"
                da5.SelectCommand.Parameters.Clear()
            End If

            '-----------------------------------------------------------------------

            daD = New OleDb.OleDbDataAdapter("select * from tblDomain order by fldName", c)
            ' The domain list loads in full, sorted by name, and feeds both domain combo boxes
            ' after the database block.
            cmD = New OleDb.OleDbCommandBuilder(daD)
            daD.Fill(ds, "tblDomain")

            ' These three adapters are filtered by literal keys and get builders, but none of them
            ' is filled in this method.
            daN = New OleDb.OleDbDataAdapter("select * from tblAddNet where fldKodPeople='xxx' and fldKodPlace='xxx'", c)
            cmN = New OleDb.OleDbCommandBuilder(daN)
            da6 = New OleDb.OleDbDataAdapter("select * from tblAddPlace where fldKodAddPlace='xxx' ", c)
            cm6 = New OleDb.OleDbCommandBuilder(da6)
            da7 = New OleDb.OleDbDataAdapter("select * from tblAddPeople where fldKodAddPeople='xxx' ", c)
            cm7 = New OleDb.OleDbCommandBuilder(da7)

            ' Depots load only with EnableDepot. The filtered query is passed straight to the
            ' constructor and appends s_where3. Sorting by name and then by code gives depots with
            ' equal names a fixed order.
            If EnableDepot Then
                da8 = New OleDb.OleDbDataAdapter("SELECT DistinctRow tblSprDepot.*  FROM " + _
                     "tblSprDepot, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                     " tblSprType, tblSprModel where tblSprDepot.fldKodDepot=tblDevice.fldKodDepot and " + _
                     "tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                     IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                     IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                     " and tblDevice.fldDatepost>=? and " & _
                     "tblDevice.fldDatepost<=? and tblDevice.fldDateplacing>=? and tblDevice.fldDateplacing<=? " + _
                     IIf(EnGar = True, " and (tblDevice.fldGarTo >= ?) and (tblDevice.fldGarTo <= ?) ", "") + s_where3 + " order by tblSprDepot.fldName, tblSprDepot.fldKodDepot ", c)
                cm8 = New OleDb.OleDbCommandBuilder(da8)
                ' The depot query uses positional markers too, so the posting, placing and
                ' optional warranty parameters follow the marker order.
                da8.SelectCommand.Parameters.AddWithValue("fldDatePost", CDate(d_x1))
                da8.SelectCommand.Parameters.AddWithValue("fldDatePost1", CDate(d_x2))
                da8.SelectCommand.Parameters.AddWithValue("fldDatePlacing", CDate(d_x1_r))
                da8.SelectCommand.Parameters.AddWithValue("fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    da8.SelectCommand.Parameters.AddWithValue("fldGarTo", CDate(d_x1gar))
                    da8.SelectCommand.Parameters.AddWithValue("fldGarTo1", CDate(d_x2gar))
                End If
                ' After filling tblSprDepot, the select is reduced to the plain table and the
                ' parameters are cleared.
                da8.Fill(ds, "tblSprDepot")
                da8.SelectCommand.CommandText = "select * from tblSprDepot"
                da8.SelectCommand.Parameters.Clear()
            End If

            'Права и группы 
            If NameGr <> Str_Name_Adm Then
                ' For any group other than the administrator group, the firm and depot rows of
                ' group KodGr are loaded into dsGr. If(KodGr, "") passes an empty string when
                ' KodGr is Nothing, so the parameter always has a value. Administrators skip this,
                ' and the blanking loops below skip on the same test, so those loops never read a
                ' dsGr table that was not filled.
                daGrFirm = New OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", c)
                daGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
                cmGrFirm = New OleDb.OleDbCommandBuilder(daGrFirm)
                daGrFirm.Fill(dsGr, "tblGrFirm")

                ' The group's depot rows go to dsGr.tblGrDepot, which the depot blanking loop
                ' looks up by fldKodDepot.
                daGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", c)
                daGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, ""))
                cmGrDepot = New OleDb.OleDbCommandBuilder(daGrDepot)
                daGrDepot.Fill(dsGr, "tblGrDepot")

            End If

            ' Reference adapters (nations, education, nationality, family status, relations,
            ' holiday and training types, posts, document kinds) are created with builders and
            ' sorted by fldName, but none is filled here.
            daNat = New OleDb.OleDbDataAdapter("select * from tblSprNation order by fldName", c)
            cmNat = New OleDb.OleDbCommandBuilder(daNat)

            ' The service select joins three tables, and a command builder cannot derive commands
            ' for a multi-table select. The single-table sdaService1 on tblPeopleServicePeople is
            ' the form a builder can serve.
            sdaService = New OleDb.OleDbDataAdapter("select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeople='xxx' ", c)
            cbService = New OleDb.OleDbCommandBuilder(sdaService)

            sdaService1 = New OleDb.OleDbDataAdapter("select * from tblPeopleServicePeople where fldKodPeople='xxx' ", c)
            cbService1 = New OleDb.OleDbCommandBuilder(sdaService1)
            ' The per-person detail adapters for family, holidays, training and work book start
            ' from a literal key and are not filled here.
            daF = New OleDb.OleDbDataAdapter("select * from tblFamily where fldKodPeople='xxx' ", c)
            cmF = New OleDb.OleDbCommandBuilder(daF)
            daH = New OleDb.OleDbDataAdapter("select * from tblHoliday where fldKodPeople='xxx' ", c)
            cmH = New OleDb.OleDbCommandBuilder(daH)
            daT = New OleDb.OleDbDataAdapter("select * from tblTraining where fldKodPeople='xxx' ", c)
            cmT = New OleDb.OleDbCommandBuilder(daT)
            daW = New OleDb.OleDbDataAdapter("select * from tblWorkBook where fldKodPeople='xxx' ", c)
            cmW = New OleDb.OleDbCommandBuilder(daW)

            ' The place-service pair repeats the pattern: a joined select for display, with
            ' sdaPlaceService1 as the single-table adapter for its builder.
            sdaPlaceService = New OleDb.OleDbDataAdapter("select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlace='xxx' ", c)
            cbPlaceService = New OleDb.OleDbCommandBuilder(sdaPlaceService)

            sdaPlaceService1 = New OleDb.OleDbDataAdapter("select * from tblPlaceServicePeople where fldKodPlace='xxx' ", c)
            cbPlaceService1 = New OleDb.OleDbCommandBuilder(sdaPlaceService1)


            daEducation = New OleDb.OleDbDataAdapter("select * from tblSprEducation order by fldName", c)
            cbEducation = New OleDb.OleDbCommandBuilder(daEducation)

            daNationality = New OleDb.OleDbDataAdapter("select * from tblSprNationality order by fldName", c)
            cbNationality = New OleDb.OleDbCommandBuilder(daNationality)

            daFamilyStatus = New OleDb.OleDbDataAdapter("select * from tblSprFamilyStatus order by fldName", c)
            cbFamilyStatus = New OleDb.OleDbCommandBuilder(daFamilyStatus)

            daRelation = New OleDb.OleDbDataAdapter("select * from tblSprRelation order by fldName", c)
            cbRelation = New OleDb.OleDbCommandBuilder(daRelation)

            daTypeHoliday = New OleDb.OleDbDataAdapter("select * from tblSprTypeHoliday order by fldName", c)
            cbTypeHoliday = New OleDb.OleDbCommandBuilder(daTypeHoliday)

            daTypeTraining = New OleDb.OleDbDataAdapter("select * from tblSprTypeTraining order by fldName", c)
            cbTypeTraining = New OleDb.OleDbCommandBuilder(daTypeTraining)

            daPost = New OleDb.OleDbDataAdapter("select * from tblSprPost order by fldName ", c)
            cbPost = New OleDb.OleDbCommandBuilder(daPost)

            ' The documents adapter is keyed by person with the literal key, and daDocuments below
            ' covers the document kinds.
            daDoc = New OleDb.OleDbDataAdapter("select * from tblDocuments where fldKodPeople='xxx' ", c)
            cbDoc = New OleDb.OleDbCommandBuilder(daDoc)

            daDocuments = New OleDb.OleDbDataAdapter("select * from tblSprDocuments order by fldName ", c)
            cbDocuments = New OleDb.OleDbCommandBuilder(daDocuments)

        End If

        '-----------------------------------------------------------------------
        If TypeOfVersion = "1" Then
            ' SqlClient path for firms, with the same three cases as the OleDb path. Tree mode
            ' uses an IN subquery instead of DistinctRow joins, so each firm appears once without
            ' a DISTINCT keyword.
            daSQL1 = New SqlClient.SqlDataAdapter("select * from tblSprFirm ", cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            If EnableTree = False Then
                If strWhere <> "" Then
                    ' SQL Server accepts chained INNER JOINs without the nested parentheses the
                    ' OleDb text uses; the EXISTS logic is otherwise identical.
                    If EnablePlace Then daSQL1.SelectCommand.CommandText = daSQL1.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprFirm.fldKodFirm=tblSprPlace.fldKodFirm and " + _
                    "(" + strWhere + "))) "
                    ' As on the OleDb path, the people clause becomes an OR branch or the opening
                    ' WHERE, depending on EnablePlace.
                    If EnablePeople Then daSQL1.SelectCommand.CommandText = daSQL1.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprFirm.fldKodFirm=tblSprPeople.fldKodFirm and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                ' The subquery collects fldKodFirm from devices that pass the shop, site, type and
                ' model joins, the optional link tables, the literal depot key, the date ranges
                ' and s_where.
                daSQL1.SelectCommand.CommandText = _
                " SELECT  tblSprFirm.* FROM " + _
                " tblSprFirm WHERE " + _
                "(fldKodFirm IN (SELECT tblDevice.fldKodFirm FROM tblSprShop, tblsite, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblSprType, tblSprModel where " + _
                " tblDevice.fldKodShop=tblSprShop.fldKodShop and tblDevice.fldKodSite=tblSite.fldKodSite" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=@fldDatePost and tbldevice.flddatepost<=@fldDatePost1 and tbldevice.flddateplacing>=@fldDatePlacing and tbldevice.flddateplacing<=@fldDatePlacing1 " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where + _
                " )) "
                ' SqlClient binds parameters by name, so their order does not matter here. Every
                ' @name in the text still needs a parameter, which is why the warranty pair is
                ' added only when EnGar put those names in.
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                daSQL1.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    daSQL1.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                    daSQL1.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                End If

            End If
            daSQL1.SelectCommand.CommandText = daSQL1.SelectCommand.CommandText + " order by tblSprFirm.fldName"
            ' On this path the firm table is named tblSprFirm explicitly.
            daSQL1.Fill(ds, "tblSprFirm")

            ' The same reset to a plain single-table select, so the command builder can derive its
            ' commands and later fills are unfiltered.
            daSQL1.SelectCommand.CommandText = "select * from tblSprFirm"
            daSQL1.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------
            daSQL2 = New SqlClient.SqlDataAdapter("select * from tblSprShop ", cSQL)
            ' Shop adapter for SQL Server, with the same cases as for firms.
            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            If EnableTree = False Then
                If strWhere <> "" Then
                    If EnablePlace Then daSQL2.SelectCommand.CommandText = daSQL2.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprShop.fldKodShop=tblSprPlace.fldKodShop and " + _
                    "(" + strWhere + "))) "
                    If EnablePeople Then daSQL2.SelectCommand.CommandText = daSQL2.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSprShop.fldKodShop=tblSprPeople.fldKodShop and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                ' In tree mode, shops are matched through fldKodShop taken from the site rows
                ' joined to qualifying devices, not through a shop code on the device row.
                daSQL2.SelectCommand.CommandText = _
                " SELECT tblSprShop.* FROM " + _
                "tblSprShop WHERE " + _
                "(fldKodShop IN (SELECT tblSite.fldKodShop  FROM tblSprFirm, tblsite, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblSprType, tblSprModel where " + _
                " tblSprFirm.fldKodFirm=tbldevice.fldKodFirm and tbldevice.fldKodSite=tblSite.fldKodSite" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=@fldDatePost and tbldevice.flddatepost<=@fldDatePost1 and tbldevice.flddateplacing>=@fldDatePlacing and tbldevice.flddateplacing<=@fldDatePlacing1 " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where + _
                " )) "
                ' Named parameters, with the warranty pair only when EnGar is set.
                daSQL2.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                daSQL2.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                daSQL2.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                daSQL2.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    daSQL2.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                    daSQL2.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                End If
            End If
            daSQL2.SelectCommand.CommandText = daSQL2.SelectCommand.CommandText + " order by tblSprShop.fldName "
            ' The shop rows are filled into tblSprShop, the name the tree loop uses.
            daSQL2.Fill(ds, "tblSprShop")

            daSQL2.SelectCommand.CommandText = "select * from tblSprShop"
            daSQL2.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------
            daSQL3 = New SqlClient.SqlDataAdapter("select * from tblSite ", cSQL)
            ' Site adapter for SQL Server; in tree mode it takes fldKodSite from qualifying
            ' devices joined to firm and shop.
            cmSQL3 = New SqlClient.SqlCommandBuilder(daSQL3)

            If EnableTree = False Then
                If strWhere <> "" Then
                    If EnablePlace Then daSQL3.SelectCommand.CommandText = daSQL3.SelectCommand.CommandText + " WHERE " + _
                    "(EXISTS (SELECT * FROM tblSprPlace INNER JOIN tblDevice on tblSprPlace.fldKodPlace=tblDevice.fldKodPlace INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSite.fldKodSite=tblSprPlace.fldKodSite and " + _
                    "(" + strWhere + "))) "
                    If EnablePeople Then daSQL3.SelectCommand.CommandText = daSQL3.SelectCommand.CommandText + IIf(EnablePlace, " OR ", " WHERE ") + _
                    "(EXISTS (SELECT * FROM tblSprPeople INNER JOIN tblDevice on tblSprPeople.fldKodPeople=tblDevice.fldKodPeople INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                    "tblSite.fldKodSite=tblSprPeople.fldKodSite and " + _
                    "(" + strWhere + "))) "
                End If
            Else
                daSQL3.SelectCommand.CommandText = _
                " SELECT tblSite.* FROM " + _
                "tblsite WHERE " + _
                "(fldKodSite IN (SELECT tblDevice.fldKodSite FROM tblSprFirm, tblSprShop, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                " tblSprType, tblSprModel where " + _
                "  tblSprFirm.fldKodFirm=tblDevice.fldKodFirm and tbldevice.fldKodShop=tblSprShop.fldKodShop" + _
                " and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                " and tblDevice.fldKodDepot='xxx' and tbldevice.flddatepost>=@fldDatePost and tbldevice.flddatepost<=@fldDatePost1 and tbldevice.flddateplacing>=@fldDatePlacing and tbldevice.flddateplacing<=@fldDatePlacing1 " + _
                IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where + _
                " )) "
                ' Named parameters for the site query, added under the same EnGar rule.
                daSQL3.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                daSQL3.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                daSQL3.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                daSQL3.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    daSQL3.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                    daSQL3.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                End If
            End If

            daSQL3.SelectCommand.CommandText = daSQL3.SelectCommand.CommandText + " order by tblSite.fldNameSite"
            ' The site rows land in tblSite, ordered by fldNameSite.
            daSQL3.Fill(ds, "tblSite")

            daSQL3.SelectCommand.CommandText = "select * from tblSite"
            daSQL3.SelectCommand.Parameters.Clear()

            '-----------------------------------------------------------------------
            daSQL4 = New SqlClient.SqlDataAdapter("select * from tblSprPeople where fldKodPeople='xxx' order by fldFio", cSQL)
            ' As on the OleDb path, this literal-key fill creates tblSprPeople even when people
            ' are not shown.
            cmSQL4 = New SqlClient.SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds, "tblSprPeople")
            If EnablePeople Then
                ' The literal-key rows are cleared, with any exception swallowed, before the
                ' filtered load.
                Try : ds.Tables("tblSprPeople").Clear() : Catch ex As Exception : End Try
                If EnableTree = False Then
                    daSQL4.SelectCommand.CommandText = "select tblSprPeople.* from tblSprPeople "
                    If strWhere <> "" Then
                        daSQL4.SelectCommand.CommandText = daSQL4.SelectCommand.CommandText + " WHERE " + _
                        "(EXISTS (SELECT * FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                        "tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and " + _
                        "(" + strWhere + "))) "
                    End If
                Else
                    ' The subquery refers to tblSprPeople columns from the outer query to tie
                    ' firm, shop and site to the person, and returns device fldKodPeople values
                    ' that also pass the type, model, date and s_where2 conditions.
                    daSQL4.SelectCommand.CommandText = " SELECT tblSprPeople.* FROM " + _
                                      "tblSprPeople WHERE " + _
                                      "(fldKodPeople IN (SELECT tblDevice.fldKodPeople FROM tblSprShop,tblsite,tblsprfirm, tbldevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                                      " tblsprtype,tblsprmodel where " + _
                                      "tblsprfirm.fldKodFirm=tblsprpeople.fldkodfirm and tblsprshop.fldkodshop=tblsprpeople.fldkodshop and tblsite.fldkodsite=tblsprpeople.fldkodsite " + _
                                      "and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel " + _
                                      IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                                      IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                                    " and tbldevice.flddatepost>=@fldDatePost and tbldevice.flddatepost<=@fldDatePost1 and tbldevice.flddateplacing>=@fldDatePlacing and tbldevice.flddateplacing<=@fldDatePlacing1 " + _
                                    IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where2 + _
                                    " )) "
                    ' Named parameters, so their order is free, but each @name in the text needs
                    ' one.
                    daSQL4.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                    daSQL4.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                    daSQL4.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                    daSQL4.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                    If EnGar Then
                        daSQL4.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                        daSQL4.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                    End If
                End If
                daSQL4.SelectCommand.CommandText = daSQL4.SelectCommand.CommandText + " order by tblSprPeople.fldFio"
                daSQL4.Fill(ds, "tblSprPeople")
                ' The same limit as on the OleDb path: more rows than maxPeople shows the message
                ' and ends the application.
                If ds.Tables("tblSprPeople").Rows.Count > maxPeople Then
                    MsgBox(s5 + Trim(Str(maxPeople)), MsgBoxStyle.Exclamation, s4)
                    End
                End If
                ' The select is reset to the plain people table.
                daSQL4.SelectCommand.CommandText = "select * from tblSprPeople"
                daSQL4.SelectCommand.Parameters.Clear()

            End If
            '-----------------------------------------------------------------------
            daSQL5 = New SqlClient.SqlDataAdapter("select * from tblSprPlace where fldKodPlace='xxx' order by fldName", cSQL)
            ' Places on SQL Server: a literal-key fill, then, if EnablePlace is set, a clear, a
            ' filtered refill, the maxPlace check and a reset.
            cmSQL5 = New SqlClient.SqlCommandBuilder(daSQL5)
            daSQL5.Fill(ds, "tblSprPlace")
            If EnablePlace Then
                Try : ds.Tables("tblSprPlace").Clear() : Catch ex As Exception : End Try
                If EnableTree = False Then
                    daSQL5.SelectCommand.CommandText = "select tblSprPlace.* from tblSprPlace "
                    If strWhere <> "" Then
                        daSQL5.SelectCommand.CommandText = daSQL5.SelectCommand.CommandText + " WHERE " + _
                        "(EXISTS (SELECT * FROM tblDevice INNER JOIN tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel WHERE " + _
                        "tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and " + _
                        "(" + strWhere + "))) "
                    End If
                Else
                    ' In tree mode, the subquery returns the device fldKodPlace values for places
                    ' tied to firm, shop and site through their own codes, with the date ranges
                    ' and s_where1 applied.
                    daSQL5.SelectCommand.CommandText = _
                                      " SELECT tblsprplace.* FROM " + _
                                      "tblSprPlace WHERE " + _
                                      "(fldKodPlace IN (SELECT tbldevice.fldKodPlace FROM tblSprShop,tblsite,tblsprfirm, tbldevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                                      " tblsprtype,tblsprmodel where " + _
                                      "tblsprfirm.fldKodFirm=tblsprplace.fldkodfirm and tblsprshop.fldkodshop=tblsprplace.fldkodshop and tblsite.fldkodsite=tblsprplace.fldkodsite " + _
                                      "and tbldevice.fldkodtype=tblsprtype.fldkodtype and tbldevice.fldkodmodel=tblsprmodel.fldkodmodel " + _
                                      IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                                      IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                                    " and tbldevice.flddatepost>=@fldDatePost and tbldevice.flddatepost<=@fldDatePost1 and tbldevice.flddateplacing>=@fldDatePlacing and tbldevice.flddateplacing<=@fldDatePlacing1 " + _
                                    IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where1 + _
                                    " )) "
                    daSQL5.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                    daSQL5.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                    daSQL5.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                    daSQL5.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                    If EnGar Then
                        daSQL5.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                        daSQL5.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                    End If
                End If
                daSQL5.SelectCommand.CommandText = daSQL5.SelectCommand.CommandText + " order by tblSprPlace.fldName"
                daSQL5.Fill(ds, "tblSprPlace")
                ' Exceeding maxPlace shows s3 with the limit and ends the application, as on the
                ' OleDb path.
                If ds.Tables("tblSprPlace").Rows.Count > maxPlace Then
                    MsgBox(s3 + Trim(Str(maxPlace)), MsgBoxStyle.Exclamation, s4P)
                    End
                End If
                daSQL5.SelectCommand.CommandText = "select * from tblSprPlace"
                daSQL5.SelectCommand.Parameters.Clear()
            End If
            '-----------------------------------------------------------------------

            daSQLD = New SqlClient.SqlDataAdapter("select * from tblDomain order by fldName", cSQL)
            cmSQLD = New SqlClient.SqlCommandBuilder(daSQLD)
            ' Domains load in full and feed both combo boxes after this block.
            daSQLD.Fill(ds, "tblDomain")

            ' These adapters for additional network, place and people data use literal keys and
            ' are not filled here.
            daSQLN = New SqlClient.SqlDataAdapter("select * from tblAddNet where fldKodPeople='xxx' and fldKodPlace='xxx'", cSQL)
            cmSQLN = New SqlClient.SqlCommandBuilder(daSQLN)
            daSQL6 = New SqlClient.SqlDataAdapter("select * from tblAddPlace where fldKodAddPlace='xxx' ", cSQL)
            cmSQL6 = New SqlClient.SqlCommandBuilder(daSQL6)
            daSQL7 = New SqlClient.SqlDataAdapter("select * from tblAddPeople where fldKodAddPeople='xxx' ", cSQL)
            cmSQL7 = New SqlClient.SqlCommandBuilder(daSQL7)
            ' The depot query uses Distinct, the SQL Server counterpart of DistinctRow, with named
            ' parameters and s_where3.
            If EnableDepot Then
                daSQL8 = New SqlClient.SqlDataAdapter("SELECT Distinct tblSprDepot.*  FROM " + _
                     "tblSprDepot, tblDevice," + IIf(FbMol = True, " tblDeviceMolPeople,", "") + IIf(FbService = True, " tblDeviceServicePeople,", "") + _
                     " tblSprType, tblSprModel where tblSprDepot.fldKodDepot=tblDevice.fldKodDepot and " + _
                     "tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel " + _
                     IIf(FbMol = True, " and tblDevice.fldKodDevice=tblDeviceMolPeople.fldKodDevice ", "") + _
                     IIf(FbService = True, " and tblDevice.fldKodDevice=tblDeviceServicePeople.fldKodDevice ", "") + _
                     " and tblDevice.fldDatepost>=@fldDatePost and " & _
                     "tblDevice.fldDatepost<=@fldDatePost1 and tblDevice.fldDateplacing>=@fldDatePlacing and tblDevice.fldDateplacing<=@fldDatePlacing1 " + _
                     IIf(EnGar = True, " and (tblDevice.fldGarTo >= @fldGarTo) and (tblDevice.fldGarTo <= @fldGarTo1) ", "") + s_where3 + " order by tblSprDepot.fldName, tblSprDepot.fldKodDepot ", cSQL)
                cmSQL8 = New SqlClient.SqlCommandBuilder(daSQL8)
                daSQL8.SelectCommand.Parameters.AddWithValue("@fldDatePost", CDate(d_x1))
                daSQL8.SelectCommand.Parameters.AddWithValue("@fldDatePost1", CDate(d_x2))
                daSQL8.SelectCommand.Parameters.AddWithValue("@fldDatePlacing", CDate(d_x1_r))
                daSQL8.SelectCommand.Parameters.AddWithValue("@fldDatePlacing1", CDate(d_x2_r))
                If EnGar Then
                    daSQL8.SelectCommand.Parameters.AddWithValue("@fldGarTo", CDate(d_x1gar))
                    daSQL8.SelectCommand.Parameters.AddWithValue("@fldGarTo1", CDate(d_x2gar))
                End If
                ' tblSprDepot is filled once, and then the adapter is reset to the plain table.
                daSQL8.Fill(ds, "tblSprDepot")
                daSQL8.SelectCommand.CommandText = "select * from tblSprDepot"
                daSQL8.SelectCommand.Parameters.Clear()
            End If
            'Права и группы 
            If NameGr <> Str_Name_Adm Then
                ' The group's firm and depot rows are loaded into dsGr for non-administrators,
                ' with the same If(KodGr, "") fallback as on the OleDb path.
                daSQLGrFirm = New SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", cSQL)
                daSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(KodGr, ""))
                cmSQLGrFirm = New SqlClient.SqlCommandBuilder(daSQLGrFirm)
                daSQLGrFirm.Fill(dsGr, "tblGrFirm")

                daSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", cSQL)
                daSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(KodGr, ""))
                cmSQLGrDepot = New SqlClient.SqlCommandBuilder(daSQLGrDepot)
                daSQLGrDepot.Fill(dsGr, "tblGrDepot")
            End If

            daSQLNat = New SqlClient.SqlDataAdapter("select * from tblSprNation order by fldName", cSQL)
            cmSQLNat = New SqlClient.SqlCommandBuilder(daSQLNat)

            ' The joined service select is for reading; its single-table twin on
            ' tblPeopleServicePeople is the adapter its builder can serve.
            sdaSQLService = New SqlClient.SqlDataAdapter("select tblPeopleServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPeopleServicePeople,tblSprServicePeople,tblSprPeople where tblPeopleServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPeopleServicePeople.fldKodPeople='xxx' ", cSQL)
            cbSQLService = New SqlClient.SqlCommandBuilder(sdaSQLService)

            sdaSQLService1 = New SqlClient.SqlDataAdapter("select * from tblPeopleServicePeople where fldKodPeople='xxx' ", cSQL)
            cbSQLService1 = New SqlClient.SqlCommandBuilder(sdaSQLService1)
            ' The per-person detail adapters for SQL Server start from a literal key and are
            ' filled elsewhere in the form.
            daSQLF = New SqlClient.SqlDataAdapter("select * from tblFamily where fldKodPeople='xxx' ", cSQL)
            cmSQLF = New SqlClient.SqlCommandBuilder(daSQLF)
            daSQLH = New SqlClient.SqlDataAdapter("select * from tblHoliday where fldKodPeople='xxx' ", cSQL)
            cmSQLH = New SqlClient.SqlCommandBuilder(daSQLH)
            daSQLT = New SqlClient.SqlDataAdapter("select * from tblTraining where fldKodPeople='xxx' ", cSQL)
            cmSQLT = New SqlClient.SqlCommandBuilder(daSQLT)
            daSQLW = New SqlClient.SqlDataAdapter("select * from tblWorkBook where fldKodPeople='xxx' ", cSQL)
            cmSQLW = New SqlClient.SqlCommandBuilder(daSQLW)

            ' The place-service pair for SQL Server follows the same read/update split.
            sdaSQLPlaceService = New SqlClient.SqlDataAdapter("select tblPlaceServicePeople.*,tblSprServicePeople.*,tblSprPeople.* from tblPlaceServicePeople,tblSprServicePeople,tblSprPeople where tblPlaceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlaceServicePeople.fldKodPlace='xxx' ", cSQL)
            cbSQLPlaceService = New SqlClient.SqlCommandBuilder(sdaSQLPlaceService)

            sdaSQLPlaceService1 = New SqlClient.SqlDataAdapter("select * from tblPlaceServicePeople where fldKodPlace='xxx' ", cSQL)
            cbSQLPlaceService1 = New SqlClient.SqlCommandBuilder(sdaSQLPlaceService1)


            ' The reference lists are sorted by fldName and created with builders but not filled
            ' here.
            daSQLEducation = New SqlClient.SqlDataAdapter("select * from tblSprEducation order by fldName", cSQL)
            cbSQLEducation = New SqlClient.SqlCommandBuilder(daSQLEducation)

            daSQLNationality = New SqlClient.SqlDataAdapter("select * from tblSprNationality order by fldName", cSQL)
            cbSQLNationality = New SqlClient.SqlCommandBuilder(daSQLNationality)

            daSQLFamilyStatus = New SqlClient.SqlDataAdapter("select * from tblSprFamilyStatus order by fldName", cSQL)
            cbSQLFamilyStatus = New SqlClient.SqlCommandBuilder(daSQLFamilyStatus)

            daSQLRelation = New SqlClient.SqlDataAdapter("select * from tblSprRelation order by fldName", cSQL)
            cbSQLRelation = New SqlClient.SqlCommandBuilder(daSQLRelation)

            daSQLTypeHoliday = New SqlClient.SqlDataAdapter("select * from tblSprTypeHoliday order by fldName", cSQL)
            cbSQLTypeHoliday = New SqlClient.SqlCommandBuilder(daSQLTypeHoliday)

            daSQLTypeTraining = New SqlClient.SqlDataAdapter("select * from tblSprTypeTraining order by fldName", cSQL)
            cbSQLTypeTraining = New SqlClient.SqlCommandBuilder(daSQLTypeTraining)

            daSQLPost = New SqlClient.SqlDataAdapter("select * from tblSprPost order by fldName ", cSQL)
            cbSQLPost = New SqlClient.SqlCommandBuilder(daSQLPost)

            daSQLDoc = New SqlClient.SqlDataAdapter("select * from tblDocuments where fldKodPeople='xxx' ", cSQL)
            cbSQLDoc = New SqlClient.SqlCommandBuilder(daSQLDoc)

            daSQLDocuments = New SqlClient.SqlDataAdapter("select * from tblSprDocuments order by fldName ", cSQL)
            cbSQLDocuments = New SqlClient.SqlCommandBuilder(daSQLDocuments)

        End If

        Dim ii As Integer = 0
        ' Both domain combos receive the same names in the same order, and arrDomain and
        ' arrDomainP map each combo index to the row's fldKodDomain. Example: the third domain row
        ' lands at combo index 2, with its code in arrDomain(2). The arrays must be large enough
        ' for every domain row. The table exists only after one of the two database paths ran.
        If ds.Tables("tblDomain").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblDomain").Rows
                cmbDomain.Items.Add(dr("fldName"))
                arrDomain(ii) = dr("fldKodDomain")
                '-----------------------------------
                cmbDomainP.Items.Add(dr("fldName"))
                arrDomainP(ii) = dr("fldKodDomain")
                '-----------------------------------
                ii += 1
            Next
        Else
            ' With no domains, only cmbDomain is disabled; cmbDomainP keeps its state and stays
            ' empty.
            cmbDomain.Enabled = False
        End If

        '-----------------------------------------------------------------------
        If ArrGlF1(0) Then
            ' For non-administrators, a firm is hidden by blanking its fldName. This happens when
            ' its code is among the group's tblGrFirm rows, or, with PEnableShow false, when its
            ' fldUser differs from UsName, ignoring case and surrounding spaces. The change is
            ' made to the DataRow in ds, which marks the row Modified.
            If NameGr <> Str_Name_Adm Then
                For Each dr In ds.Tables(0).Rows
                    i = "fldKodFirm = '" & dr("fldKodFirm") & "'"
                    s_sort = ""
                    Dim foundRows() As DataRow
                    ' The filter text puts the firm code between apostrophes; the empty sort
                    ' string leaves the rows in table order, which does not matter here because
                    ' only the count is used.
                    foundRows = dsGr.Tables("tblGrFirm").Select(i, s_sort, DataViewRowState.CurrentRows)
                    If foundRows.Length > 0 Then
                        dr("fldName") = ""
                    End If
                    If PEnableShow = False Then
                        If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            dr("fldName") = ""
                        End If
                    End If
                Next
            End If
            ' Only firms whose name is still non-blank become tree nodes, so the blanking above
            ' acts as the visibility rule.
            For Each dr In ds.Tables(0).Rows
                If dr("fldName").ToString.Trim <> "" Then
                    Dim m1 As New MTr
                    m1.KodFirm = dr("fldKodFirm")
                    m1.SetString(dr)

                    ' Image.FromStream needs its stream to stay open for as long as the image is
                    ' used, so the MemoryStream is not disposed here.
                    Dim memstmICO1 As New IO.MemoryStream(DirectCast(dr("fldIconFirm"), Byte()))
                    iml.Images.Add(System.Drawing.Image.FromStream(memstmICO1))
                    ' Right after Add, Count - 1 is the new image's index. Example: if iml already
                    ' holds 5 images, this icon becomes index 5 and both the normal and selected
                    ' index point to it.
                    m1.ImageIndex = iml.Images.Count - 1
                    m1.SelectedImageIndex = iml.Images.Count - 1

                    ' Shops are filtered by firm code and sorted by fldName. For
                    ' non-administrators without PEnableShow, they must also carry the trimmed
                    ' UsName in fldUser.
                    i = "fldKodFirm = '" & dr("fldKodFirm") & "' "
                    If NameGr <> Str_Name_Adm And PEnableShow = False Then
                        i = i + " and fldUser='" & UsName.Trim & "' "
                    End If
                    Dim s_f As String = "fldName"
                    Dim foundRows1() As DataRow
                    foundRows1 = ds.Tables("tblSprShop").Select(i, s_f, DataViewRowState.CurrentRows)
                    ' Without element 0 of the shop rights, the firm node is still added but has
                    ' no children.
                    If ArrGlF2(0) Then
                        For Each dr1 In foundRows1
                            ' Each shop's icon bytes become their own image in iml, so iml grows
                            ' by one image for every shop shown.
                            Dim memstmICO2 As New IO.MemoryStream(DirectCast(dr1("fldIcoShop"), Byte()))
                            iml.Images.Add(System.Drawing.Image.FromStream(memstmICO2))

                            Dim m2 As New MTr
                            m2.KodShop = dr1("fldKodShop")
                            m2.SetString(dr1)
                            m2.ImageIndex = iml.Images.Count - 1
                            m2.SelectedImageIndex = iml.Images.Count - 1
                            '---
                            i = "fldKodFirm = '" & dr("fldKodFirm") & "' and fldKodShop='" & dr1("fldKodShop") & "'"
                            ' The site filter combines the firm and shop codes, plus the same
                            ' fldUser rule for non-administrators.
                            If NameGr <> Str_Name_Adm And PEnableShow = False Then
                                i = i + " and fldUser='" & UsName.Trim & "' "
                            End If
                            Dim s_S As String = "fldNameSite"
                            Dim foundRows2() As DataRow
                            foundRows2 = ds.Tables("tblSite").Select(i, s_S, DataViewRowState.CurrentRows)
                            ' Element 0 of the site rights decides whether site nodes are built;
                            ' without it, shop nodes stay empty.
                            If ArrGlF3(0) Then
                                For Each dr2 In foundRows2
                                    Dim memstmICO3 As New IO.MemoryStream(DirectCast(dr2("fldIconSite"), Byte()))
                                    iml.Images.Add(System.Drawing.Image.FromStream(memstmICO3))

                                    Dim m3 As New MTr
                                    m3.KodSite = dr2("fldKodSite")
                                    m3.SetString(dr2)
                                    m3.ImageIndex = iml.Images.Count - 1
                                    m3.SelectedImageIndex = iml.Images.Count - 1

                                    ' People and place nodes both hang under the site node. People
                                    ' are added first, sorted by fldFio, then places sorted by
                                    ' fldName; nodes show in the order they are added.
                                    If EnablePeople = True Then
                                        i = "fldKodFirm = '" & dr("fldKodFirm") & "' and fldKodShop='" & dr1("fldKodShop") & "' and fldKodSite='" & dr2("fldKodSite") & "' "
                                        If NameGr <> Str_Name_Adm And PEnableShow = False Then
                                            i = i + " and fldUser='" & UsName.Trim & "' "
                                        End If
                                        Dim s_p As String = "fldFio"
                                        Dim foundRows3() As DataRow
                                        ' The people filter requires the firm, shop and site codes
                                        ' all to match, so a person appears under exactly the site
                                        ' whose three codes they carry.
                                        foundRows3 = ds.Tables("tblSprPeople").Select(i, s_p, DataViewRowState.CurrentRows)
                                        If ArrGlF4(0) Then
                                            For Each dr3 In foundRows3
                                                Dim memstmICO4 As New IO.MemoryStream(DirectCast(dr3("fldIco"), Byte()))
                                                iml.Images.Add(System.Drawing.Image.FromStream(memstmICO4))

                                                Dim m4 As New MTr
                                                m4.KodPeople = dr3("fldKodPeople")
                                                ' When several nodes match strKodPeople, the last
                                                ' one built wins. Place matches and depot matches
                                                ' processed later can replace it.
                                                If strKodPeople = m4.KodPeople Then SelNode = m4
                                                m4.SetString(dr3)
                                                m4.ImageIndex = iml.Images.Count - 1
                                                m4.SelectedImageIndex = iml.Images.Count - 1
                                                m3.Nodes.Add(m4)
                                            Next
                                        End If
                                    End If
                                    If EnablePlace = True Then
                                        i = "fldKodFirm = '" & dr("fldKodFirm") & "' and fldKodShop='" & dr1("fldKodShop") & "' and fldKodSite='" & dr2("fldKodSite") & "' "
                                        If NameGr <> Str_Name_Adm And PEnableShow = False Then
                                            i = i + " and fldUser='" & UsName.Trim & "' "
                                        End If
                                        Dim s_p As String = "fldName"
                                        Dim foundRows4() As DataRow
                                        ' The place filter uses the same three codes and fldUser
                                        ' rule as people, read from tblSprPlace.
                                        foundRows4 = ds.Tables("tblSprPlace").Select(i, s_p, DataViewRowState.CurrentRows)
                                        If ArrGlF5(0) Then
                                            For Each dr3 In foundRows4
                                                Dim memstmICO5 As New IO.MemoryStream(DirectCast(dr3("fldIconPlace"), Byte()))
                                                iml.Images.Add(System.Drawing.Image.FromStream(memstmICO5))

                                                Dim m4 As New MTr
                                                m4.KodPlace = dr3("fldKodPlace")
                                                ' A place whose code equals strKodPlace becomes the
                                                ' node to select, replacing any people match found
                                                ' earlier.
                                                If strKodPlace = m4.KodPlace Then SelNode = m4
                                                m4.SetString(dr3)
                                                m4.ImageIndex = iml.Images.Count - 1
                                                m4.SelectedImageIndex = iml.Images.Count - 1
                                                m3.Nodes.Add(m4)
                                            Next
                                        End If
                                    End If
                                    ' Each site, and then each shop, is attached to its parent
                                    ' only after its own children are complete.
                                    m2.Nodes.Add(m3)
                                Next
                            End If
                            m1.Nodes.Add(m2)
                        Next
                    End If
                    ' The firm node joins trv1 only after its whole subtree is built.
                    Me.trv1.Nodes.Add(m1)
                End If
            Next
        End If

        '--------------------------
        If EnableDepot Then
            ' Depots follow the firm hiding rule, using dsGr.tblGrDepot and the fldUser test for
            ' non-administrators, and become root nodes after all firms.
            If ArrGlF6(0) Then
                If NameGr <> Str_Name_Adm Then
                    For Each dr In ds.Tables("tblSprDepot").Rows
                        i = "fldKodDepot = '" & dr("fldKodDepot") & "'"
                        s_sort = ""
                        Dim foundRows() As DataRow
                        foundRows = dsGr.Tables("tblGrDepot").Select(i, s_sort, DataViewRowState.CurrentRows)
                        If foundRows.Length > 0 Then
                            dr("fldName") = ""
                        End If
                        If PEnableShow = False Then
                            If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                                dr("fldName") = ""
                            End If
                        End If
                    Next
                End If
                For Each dr In ds.Tables("tblSprDepot").Rows
                    If dr("fldName").ToString.Trim <> "" Then
                        Dim m5 As New MTr
                        m5.KodDepot = dr("fldKodDepot")
                        m5.SetString(dr)
                        ' Every depot adds another copy of pctDep's picture to iml, so the list
                        ' grows by one image per depot even though the picture is the same.
                        iml.Images.Add(pctDep.Image)
                        m5.ImageIndex = iml.Images.Count - 1
                        m5.SelectedImageIndex = iml.Images.Count - 1
                        ' The depot loop runs last, so a depot matching strKodDepot replaces any
                        ' people or place node chosen earlier.
                        If m5.KodDepot = strKodDepot Then SelNode = m5
                        Me.trv1.Nodes.Add(m5)
                    End If
                Next
            End If
        End If

        ' Setting SelectedNode raises the tree's selection events, so their handlers run here,
        ' after every node exists.
        If Not SelNode Is Nothing Then
            trv1.SelectedNode = SelNode
            trv1.Select()
        End If

        ' ---создание команды
        If TypeOfVersion = "0" Then
            ' sc is created on the active path's connection with a literal-key query; the two
            ' tests leave it unchanged for any other TypeOfVersion.
            sc = New OleDb.OleDbCommand("select * from tblSprFrim where fldKodFirm='xxx' ", c)
        End If
        If TypeOfVersion = "1" Then
            sc = New SqlClient.SqlCommand("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL)
        End If

        ' trv1 takes the focus at the end, whether or not a node was selected.
        trv1.Select()
    End Sub

End Class
