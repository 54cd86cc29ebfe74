Partial Class frmSprPeopleNew
    Inherits Computers_Keeper.parent

    Public Sub New()
        dsDev = New System.Data.DataSet()
        iml1Dev = New System.Windows.Forms.ImageList()
        iml2Dev = New System.Windows.Forms.ImageList()
        imlService = New System.Windows.Forms.ImageList()
        imlFamily = New System.Windows.Forms.ImageList()
        imlHoliday = New System.Windows.Forms.ImageList()
        imlTraining = New System.Windows.Forms.ImageList()
        imlWorkBook = New System.Windows.Forms.ImageList()
        imlPlaceService = New System.Windows.Forms.ImageList()
        imlDocuments = New System.Windows.Forms.ImageList()
        ArrGlF1Dev = New Boolean(3) {}
        mySelDev = Nothing
        StrKodPlaceDev = Module_main.strKodPlace
        StrKodPeopleDev = Module_main.strKodPeople
        StrKodDepotDev = Module_main.strKodDepot
        StrKodFirmDev = Module_main.strKodFirm
        StrKodShopDev = Module_main.strKodShop
        StrKodSiteDev = Module_main.strKodSite
        StrKodDeviceDev = Module_main.strKodDevice
        EShowDatePlacingF = True
        EShowFioPlacingF = True
        EShowKodPlacingF = True
        EShowKodStateF = True
        EShowLiquidateF = True
        EShowKodLiquidateF = True
        EShowNoteF = True
        MShowDev = Module_main.ShowDev
        SelDev = Nothing
        lsvD = New System.Windows.Forms.ListView()
        ds = New System.Data.DataSet()
        dsGr = New System.Data.DataSet()
        iml = New System.Windows.Forms.ImageList()
        iml1 = New System.Windows.Forms.ImageList()
        iml2 = New System.Windows.Forms.ImageList()
        iml3 = New System.Windows.Forms.ImageList()
        iml2P = New System.Windows.Forms.ImageList()
        iml3P = New System.Windows.Forms.ImageList()
        mySel = Nothing
        mySel2 = Nothing
        mySel3 = Nothing
        mySelView2 = Nothing
        mySelView1 = Nothing
        ArrGlF1 = New Boolean(3) {}
        ArrGlF2 = New Boolean(3) {}
        ArrGlF3 = New Boolean(3) {}
        ArrGlF4 = New Boolean(3) {}
        ArrGlF5 = New Boolean(3) {}
        ArrGlF6 = New Boolean(3) {}
        ArrGlAddPlace = New Boolean(3) {}
        ArrGlAddNet = New Boolean(3) {}
        ArrGlAddPeople = New Boolean(3) {}
        ArrGlPlaceServicePeople = New Boolean(3) {}
        ArrGlPeopleServicePeople = New Boolean(3) {}
        ArrGlDocuments = New Boolean(3) {}
        ArrGlFamily = New Boolean(3) {}
        ArrGlHoliday = New Boolean(3) {}
        ArrGlTraining = New Boolean(3) {}
        ArrGlWorkBook = New Boolean(3) {}
        sdevp = ""
        arrDomain = New String(20000) {}
        arrDomainP = New String(20000) {}
        arrNation = New String(20000) {}
        arrEducation = New String(20000) {}
        arrNationality = New String(20000) {}
        arrFamilyStatus = New String(20000) {}
        arrRelation = New String(20000) {}
        arrTypeHoliday = New String(20000) {}
        arrTypeTraining = New String(20000) {}
        arrPost = New String(200000) {}
        arrDocuments = New String(20000) {}
        EnablePeople = Module_main.PublicEnablePeople
        EnablePlace = Module_main.PublicEnablePlace
        EnableDepot = Module_main.PublicEnableDepot
        EnableDevice = Module_main.PublicEnableDevice
        EnableTree = Module_main.PublicEnableTree
        SelNode = Nothing
        maxPlace = 500000
        maxPeople = 500000
        enable_ogr = True
        s4 = "Превышено число пользователей ..."
        s5 = "Число пользователей для данной версии = "
        s3 = "Максимальное количество для данной версии = "
        s4P = "Превышено число рабочих мест..."
        FbMol = Module_main.PbMol
        FbService = Module_main.PbService
        InitializeComponent()
        init_comp()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tChange As System.Windows.Forms.TextBox
    Friend WithEvents tUser As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tOperator As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDol As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTn As System.Windows.Forms.TextBox
    Friend WithEvents txtFio As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtNetName As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbDomain As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents trv3 As System.Windows.Forms.TreeView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents trv2 As System.Windows.Forms.TreeView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtNFile1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNFile2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNFile As System.Windows.Forms.TextBox
    Friend WithEvents txtEMailS As System.Windows.Forms.TextBox
    Friend WithEvents txtPad As System.Windows.Forms.TextBox
    Friend WithEvents txtSot As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxS As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents txtAddNetName As System.Windows.Forms.TextBox
    Friend WithEvents txtMac As System.Windows.Forms.TextBox
    Friend WithEvents txtDopI As System.Windows.Forms.TextBox
    Friend WithEvents txtPar As System.Windows.Forms.TextBox
    Friend WithEvents txtSh As System.Windows.Forms.TextBox
    Friend WithEvents txtM As System.Windows.Forms.TextBox
    Friend WithEvents txtDns2 As System.Windows.Forms.TextBox
End Class
