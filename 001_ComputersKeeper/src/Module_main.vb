Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Module Module_main
    ''' <summary>
    ''' Everything in this module is Shared: one copy per application, reachable from every form and
    ''' every thread without qualification. Strings start as Nothing, Booleans as False, numbers as
    ''' 0 and Dates as DateTime.MinValue until code assigns them.
    ''' </summary>
    Public user_fio As String
    ''' <summary>
    ''' Assigning a new Image here does not dispose the one it replaces.
    ''' </summary>
    Public selected_image As Image
    Public strKodPlace As String
    Public strTextPlace As String
    Public strKodPeople As String
    Public strKodFirm As String
    Public strKodShop As String
    Public strKodSite As String
    Public strKodQuery As String
    Public strTextPeople As String
    Public strTextType As String
    Public strTextModel As String
    Public strKodType As String
    Public strKodModel As String
    Public strKodDevice As String
    Public strTextDevice As String
    Public strKodDepot As String
    Public showNote As String
    Public strKodProg As String
    Public strKodLicense As String
    Public strKodMotion As String
    ''' <summary>
    ''' These bounds are kept as text, so comparing two of them compares characters, not dates. Each
    ''' must be parsed before any date arithmetic.
    ''' </summary>
    Public d_x1 As String
    Public d_x2 As String
    Public d_x1_r As String
    Public d_x2_r As String
    Public d_x1gar As String
    Public d_x2gar As String
    Public strKodArrivalOutlay As String
    Public Senable As String
    Public billNom As String
    ''' <summary>
    ''' billDate is a String while PDatePost and PDatePlacing are Date, so moving a value between
    ''' them needs an explicit conversion.
    ''' </summary>
    Public billDate As String
    Public StrKodGr As String
    Public showQ As Double
    ''' <summary>
    ''' MenuItem is the classic MainMenu and ContextMenu item type, not ToolStripMenuItem.
    ''' </summary>
    Public WItem As MenuItem
    Public MMt As MTr
    Public MMt1 As MTr
    ''' <summary>
    ''' SprT, SprN and SprTxtN are all String because they share one As String clause. SprC, SprLsv,
    ''' SprK and SprIt each take their own type.
    ''' </summary>
    Public SprT, SprN, SprTxtN As String, SprC As Boolean, SprLsv As ListView, SprK As String, SprIt As ListViewItem


    ''' <summary>
    ''' PSprArr is Nothing until sized. PSprKod and PSprName are plain strings.
    ''' </summary>
    Public PSprArr() As String

    ''' <summary>
    ''' These are binary floating point. For example, 0.1 + 0.2 gives 0.30000000000000004, so
    ''' amounts held here should be rounded before display or equality tests.
    ''' </summary>

    ''' <summary>
    ''' The same rounding applies to P_ONP, P_OA and P_ONDS. P_OCountry is a String.
    ''' </summary>
    Public P_ONP As Double, P_OA As Double, P_ONDS As Double, P_OCountry As String



    Public strSerNom As String
    Public strInvNom As String
    Public strTypeName As String
    Public strNameModel As String

    ''' <summary>
    ''' d_Char and d1_Char are String, not Char, so each may hold several characters or none.
    ''' </summary>
    Public d1_Char As String

    Public PInvNom As String, PBillNom As String, PBillDate As String
    Public PWayBillNom As String, PWayBillDate As String
    Public PKodSupplier As String, PKodPayer As String, PKodAdd As String
    Public PPayNom As String, PPayDate As String, PKodPlacing As String, PKodState As String

    Public PKodDriver As String, PKodLiquidate As String

    Public PDatePost As Date, PDatePlacing As Date


    Public MyName As String = "Computers Keeper"
    Public MySection As String = "Settings"
    Public MySectionP As String = "Forms"
    Public Cur_Dir As String
    Public Cfk_dir As String
    Public Log_Dir As String
    Public Manufacturer As String = "Keepers"
    Public Product As String = "Computers Keeper"
    Public App_Dir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), name_Data As String = "Computers Keeper.mdb"
    Public Log_Name As String = "scan.log"
    Public name1 As String = "name1"
    Public name2 As String = "name2"
    Public name3 As String = "name3"
    Public name4 As String = "name4"
    Public name5 As String = "name5"
    Public name6 As String = "name6"
    Public name7 As String = "name7"
    Public name8 As String = "name8"
    Public name9 As String = "name9"
    Public name10 As String = "name10"
    Public name11 As String = "name11"
    Public name12 As String = "name12"
    Public name13 As String = "name13"
    Public name14 As String = "name14"
    Public name15 As String = "name15"
    Public name16 As String = "name16"
    Public name17 As String = "name17"
    Public name18 As String = "name18"
    Public name19 As String = "XLT"
    Public name20 As String = "UserXLT"
    Public name21 As String = "Color"
    Public name22 As String = "name22"
    Public name23 As String = "name23"
    Public name24 As String = "name24"
    Public name25 As String = "name25"
    Public name26 As String = "name26"
    Public name27 As String = "name27"
    Public name28 As String = "name28"
    Public name29 As String = "name29"
    Public name30 As String = "name30"
    Public name31 As String = "name31"
    Public name32 As String = "name32"
    Public name33 As String = "name33"
    Public name34 As String = "name34"
    Public name35 As String = "name35"
    Public name36 As String = "Pictures"
    Public name37 As String = "name37"
    Public name38 As String = "name38"
    Public name39 As String = "name39"
    Public name40 As String = "name40"
    Public name41 As String = "name41"
    Public name42 As String = "name42"
    Public name43 As String = "name43"
    Public name44 As String = "name44"
    Public name45 As String = "name45"
    Public name46 As String = "name46"
    Public name47 As String = "name47"
    Public name48 As String = "name48"
    Public name49 As String = "name49"
    Public name50 As String = "name50"
    Public name51 As String = "name51"
    Public name52 As String = "name52"
    Public name53 As String = "name53"
    Public name54 As String = "name54"
    Public name55 As String = "name55"
    Public name56 As String = "name56"
    Public name57 As String = "name57"
    Public name58 As String = "name58"
    Public name59 As String = "name59"
    Public name60 As String = "name60"
    Public name61 As String = "name61"
    Public name62 As String = "name62"
    Public name63 As String = "name63"
    Public name64 As String = "name64"
    Public name65 As String = "name65"
    Public name66 As String = "name66"
    Public name67 As String = "ImageDevices"
    Public name68 As String = "ImageOutlay"
    Public name69 As String = "name69"
    Public name70 As String = "name70"
    Public name71 As String = "name71"
    Public name72 As String = "name72"
    Public name73 As String = "name73"
    Public name74 As String = "name74"
    Public name75 As String = "name75"
    Public name76 As String = "name76"
    Public name77 As String = "name77"
    Public name78 As String = "name78"
    Public name79 As String = "name79"
    Public name80 As String = "name80"
    Public name81 As String = "name81"
    Public name82 As String = "name82"
    Public name83 As String = "name83"
    Public name84 As String = "name84"
    Public name85 As String = "name85"
    Public name86 As String = "name86"
    Public name87 As String = "name87"
    Public name88 As String = "name88"
    Public name89 As String = "name89"
    Public name90 As String = "name90"
    Public name91 As String = "name91"
    Public name92 As String = "name92"
    Public name93 As String = "name93"
    Public name94 As String = "name94"
    Public name95 As String = "name95"
    Public name96 As String = "name96"
    Public name97 As String = "name97"
    Public name98 As String = "name98"
    Public name99 As String = "name99"
    Public name100 As String = "name100"
    Public name101 As String = "name101"
    Public name102 As String = "name102"
    Public name103 As String = "name103"
    Public name104 As String = "name104"
    Public name105 As String = "name105"
    Public name106 As String = "name106"
    Public name107 As String = "name107"
    Public name108 As String = "name108"
    Public name109 As String = "name109"
    Public name110 As String = "name110"
    Public name111 As String = "name111"
    Public name112 As String = "name112"
    Public name113 As String = "name113"
    Public name114 As String = "name114"
    Public name115 As String = "name115"
    Public name116 As String = "name116"
    Public name117 As String = "name117"
    ''' <summary>
    ''' Numbering jumps from name117 to name120, and later from name171 to name297. A reference to
    ''' any number in between does not compile.
    ''' </summary>
    Public name120 As String = "name120"
    Public name121 As String = "name121"
    Public name122 As String = "name122"
    Public name123 As String = "name123"
    Public name124 As String = "name124"
    Public name125 As String = "name125"
    Public name126 As String = "name126"
    Public name127 As String = "name127"
    Public name128 As String = "name128"
    Public name129 As String = "name129"
    Public name130 As String = "name130"
    Public name131 As String = "name131"
    Public name132 As String = "name132"
    Public name133 As String = "name133"
    Public name134 As String = "name134"
    Public name135 As String = "name135"
    Public name136 As String = "name136"
    Public name137 As String = "name137"
    Public name138 As String = "name138"
    Public name139 As String = "name139"
    Public name140 As String = "name140"
    Public name141 As String = "name141"
    Public name142 As String = "name142"
    Public name143 As String = "name143"
    Public name144 As String = "name144"
    Public name145 As String = "name145"
    Public name146 As String = "name146"
    Public name147 As String = "name147"
    Public name148 As String = "name148"
    Public name149 As String = "name149"
    Public name150 As String = "name150"
    Public name151 As String = "name151"
    Public name152 As String = "name152"
    Public name153 As String = "name153"
    Public name154 As String = "name154"
    Public name155 As String = "name155"
    Public name156 As String = "name156"
    Public name157 As String = "name157"
    Public name158 As String = "name158"
    Public name159 As String = "name159"
    Public name160 As String = "name160"
    Public name161 As String = "name161"
    Public name162 As String = "name162"
    Public name163 As String = "name163"
    Public name164 As String = "name164"
    Public name165 As String = "name165"
    Public name166 As String = "name166"
    Public name167 As String = "name167"
    Public name168 As String = "name168"
    Public name169 As String = "name169"
    Public name170 As String = "name170"
    Public name171 As String = "name171"
    Public name297 As String = "name297"
    Public name298 As String = "name298"
    Public name299 As String = "name299"

    Public PcIPFix As Boolean


    Public AutoHistoryForDevice As Boolean
    Public SuppresInvNumberForDevice As Boolean

    Public P_InvNom As Boolean
    Public P_InvNumber As Boolean
    Public P_TNumber As Integer

    ''' <summary>
    ''' There are forty-one flags, PcList0 through PcList40, all False until set.
    ''' </summary>
    Public PcList0 As Boolean
    Public PcList1 As Boolean
    Public PcList2 As Boolean
    Public PcList3 As Boolean
    Public PcList4 As Boolean
    Public PcList5 As Boolean
    Public PcList6 As Boolean
    Public PcList7 As Boolean
    Public PcList8 As Boolean
    Public PcList9 As Boolean
    Public PcList10 As Boolean
    Public PcList11 As Boolean
    Public PcList12 As Boolean
    Public PcList13 As Boolean
    Public PcList14 As Boolean
    Public PcList15 As Boolean
    Public PcList16 As Boolean
    Public PcList17 As Boolean
    Public PcList18 As Boolean
    Public PcList19 As Boolean
    Public PcList20 As Boolean
    Public PcList21 As Boolean
    Public PcList22 As Boolean
    Public PcList23 As Boolean
    Public PcList24 As Boolean
    Public PcList25 As Boolean
    Public PcList26 As Boolean
    Public PcList27 As Boolean
    Public PcList28 As Boolean
    Public PcList29 As Boolean
    Public PcList30 As Boolean
    Public PcList31 As Boolean
    Public PcList32 As Boolean
    Public PcList33 As Boolean
    Public PcList34 As Boolean
    Public PcList35 As Boolean
    Public PcList36 As Boolean
    Public PcList37 As Boolean
    Public PcList38 As Boolean
    Public PcList39 As Boolean
    Public PcList40 As Boolean

    Public PcDevp As Boolean
    Public P_Win As Boolean

    Public PComparePlace As Boolean
    Public PComparePeople As Boolean
    Public PDeviceImport As Boolean
    Public PDeviceNotFoundAdd As Boolean
    Public PDeviceNotFoundMag As Boolean
    Public PDeviceNotDelete As Boolean
    Public PDeviceNotMag As Boolean

    Public PProgImport As Boolean
    Public PProgNotFoundAdd As Boolean
    Public PProgNotFoundMag As Boolean
    Public PProgNotDelete As Boolean
    Public PProgNotMag As Boolean

    Public PCompareAuto As Boolean
    Public PCompareHour As Integer
    Public PCompareTime As Boolean
    Public PCompareTTime As String
    Public PImportStart As Boolean
    Public PImportHide As Boolean
    Public PCGarTo As Boolean
    Public PGarTo1 As Integer, PGarTo2 As Integer
    Public PShowGarTo As Boolean

    Public PDepotDeviceDelete As String
    Public PEnableSn As Boolean

    ''' <summary>
    ''' This is Nothing until a row is assigned, so reading a column through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public Cur_Row As DataRow
    Public f_Name As String
    Public Auto_Start As Boolean
    Public L_CNet1 As Boolean
    Public l_CNet2 As Boolean
    Public L_CMerge1 As Boolean
    Public L_CMerge2 As Boolean
    Public Err_User As String = "User"
    Public s_err1 As String
    Public s_err2 As String
    Public s_err3 As String
    Public s_err4 As String
    Public s_err5 As String
    Public s_err6 As String
    Public s_n1 As String
    Public s_n2 As String
    Public m_place As Integer
    Public m_people As Integer
    Public count_People As Integer
    Public count_Place As Integer
    Public date_compilation As Date
    Public d_L As Date
    Public N_Ver As String
    Public min_Count As Integer
    Public tek_Date As Date
    ''' <summary>
    ''' Under VB.NET rules one As clause covers every name listed before it, so all eight of these
    ''' are Integer and start at 0.
    ''' </summary>
    Public k_Z11, k_Z12, k_Z21, k_Z22, t_L11, t_L12, t_L21, t_L22 As Integer
    Public L1 As Boolean
    Public L2 As Boolean
    Public pass As String
    Public Kod_Form As String
    Public Kod_Motion As String
    ''' <summary>
    ''' This stays Nothing until a ReDim, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Public Arr_Motion(9999) As String
    Public K_Motion As Integer
    Public Kod_S As String
    Public d_Def As Date
    Public End_Scan As Boolean
    Public End_Import As Boolean
    ''' <summary>
    ''' A Thread object can be started only once. Each new run needs a fresh Thread stored here,
    ''' because calling Start on a used one throws ThreadStateException. The same rule applies to
    ''' ThreadMerge and ThreadImport.
    ''' </summary>
    Public Thread1 As Threading.Thread
    Public Thread2 As Threading.Thread
    Public Thread3 As Threading.Thread

    Public ThreadMerge As Threading.Thread
    Public ThreadImport As Threading.Thread
    Public ProgID As String = "Configuration Keeper"
    ''' <summary>
    ''' add_S, add_S1 and add_S2 are all String under the shared As clause. add_B below is declared
    ''' on its own line.
    ''' </summary>
    Public add_S As String = " = ", add_S1 As String = "[", add_S2 As String = "]"
    Public add_B As String = "---------------"
    Public c_Sect As String = "Changes"
    Public n_Comp As String
    Public sccc1 As String = "ANSI"
    Public sccc2 As String = "UTF-8"
    Public sccc3 As String = "UTF-7"
    Public sccc4 As String = "ASCII"
    Public sccc5 As String = "Unicode"
    Public sccc6 As String = "Excel"
    Public PEnableShow As Boolean
    Public PEnableMod As Boolean
    Public PEnableDele As Boolean

    Public Str_Name_Adm As String = "Администраторы", Str_Name_AdmUs As String, UsName As String
    Public KodUs As String, KodAdm As String
    Public PAdm As String, PUs As String, KodGr As String, NameGr As String
    Public empty_Dev As String


    Public enable_Add As Boolean
    Public Det_Add As Boolean

    Public StrKodDemand As String
    Public NameSql As String

    Public DataBaseName As String, UserName As String, PassWord As String, bNt As Boolean
    Public D_Calendar As Date, B_Calendar As Boolean

    Public Arr_Table(26, 1) As String
    Public Arr_TableInfo(174, 66) As String


    ''' <summary>
    ''' This is fixed at compile time. MaxDialog and MaxZag are the only values in this module that
    ''' are not set at run time.
    ''' </summary>
    Public Const MaxDialog As Integer = 4
    Public Arr_Dialog(,) As String
    Public Const MaxZag As Integer = 4
    Public Arr_Zag(,) As String
    Public PJob1 As Integer, PJob2 As Integer, PHead1 As Integer, PHead2 As Integer
    Public PSeekValue As String
    Public pEnableSeekValue As Boolean
    Public PSQInner As String
    Public PSQFields As String
    Public PSQOrder As String
    Public PSQGroup As String
    Public PSQFrom As String
    Public PCountInner As Integer
    Public PKodM As Integer
    Public PdsQ As DataSet

    Public XLT_Dir As String
    Public UserXLT_Dir As String
    Public User_Color As String

    ''' <summary>
    ''' While a Form is referenced here, the garbage collector cannot reclaim it. A form that has
    ''' been closed and disposed stays reachable through this field but can no longer be shown.
    ''' </summary>
    Public ClearForm As Form
    Public ShowInExcel As Boolean, NameInExcel As String
    ''' <summary>
    ''' Color fields start as Color.Empty. For BackColor and ForeColor, Windows Forms treats Empty
    ''' as "use the parent's color", so an unloaded theme leaves controls with inherited colors.
    ''' </summary>
    Public Form_BackColor As Color, Form_ForeColor As Color, Form_Color1 As Color, Form_Color2 As Color
    ''' <summary>
    ''' This starts at 0.0. Form.Opacity runs from 0.0 (invisible) to 1.0 (opaque), so it must be
    ''' loaded before it reaches a form. The same holds for MeForm_Opacity, MainForm_Opacity and
    ''' MeMainForm_Opacity.
    ''' </summary>
    Public Form_Opacity As Double
    ''' <summary>
    ''' Font fields start as Nothing. Each Font in the theme groups below needs a value before it is
    ''' passed to a drawing call, which rejects Nothing.
    ''' </summary>
    Public Form_Font As Font, Form_EnableSheme As Boolean, Form_TypeFill As String
    Public Form_EnableAnimation As Boolean
    Public Form_AnimationSpeed As Integer

    Public MeForm_BackColor As Color, MeForm_ForeColor As Color, MeForm_Color1 As Color, MeForm_Color2 As Color
    Public MeForm_Opacity As Double
    Public MeForm_Font As Font, MeForm_EnableSheme As Boolean, MeForm_TypeFill As String
    Public MeForm_EnableAnimation As Boolean
    Public MeForm_AnimationSpeed As Integer

    Public Label_BackColor As Color, Label_ForeColor As Color
    Public Label_Font As Font, Label_EnableSheme As Boolean, Label_TypeFillBackColor As String
    Public Label_BackColor1 As Color, Label_BackColor2 As Color, Label_BackColorAnimation As String, Label_BackColorSpeed As Integer
    Public Label_TypeFillForeColor As String
    Public Label_ForeColor1 As Color, Label_ForeColor2 As Color, Label_ForeColorAnimation As String, Label_ForeColorSpeed As Integer


    Public Button_BackColor As Color, Button_ForeColor As Color
    Public Button_Font As Font, Button_EnableSheme As Boolean, Button_TypeFillBackColor As String
    Public Button_BackColor1 As Color, Button_BackColor2 As Color, Button_BackColorAnimation As String, Button_BackColorSpeed As Integer
    ''' <summary>
    ''' FlatStyle's zero member is Flat, not Standard. If this value is applied before a theme sets
    ''' it, buttons come out flat.
    ''' </summary>
    Public Button_FlatStyle As FlatStyle

    ''' <summary>
    ''' BorderStyle's zero member is None. An unset Text, Tree, Grid or List border style means no
    ''' border at all if it is applied.
    ''' </summary>
    Public Text_EnableSheme As Boolean, Text_BackColor As Color, Text_ForeColor As Color, Text_BorderStyle As BorderStyle
    Public Text_Font As Font, MeText_EnableSheme As Boolean

    Public Group_BackColor As Color, Group_ForeColor As Color
    Public Group_Font As Font, Group_EnableSheme As Boolean, Group_FlatStyle As FlatStyle
    Public MeGroup_EnableSheme As Boolean
    Public Group_Color1 As Color, Group_Color2 As Color, Group_TypeFill As String
    Public Group_EnableAnimation As Boolean, Group_AnimationSpeed As Integer

    Public Tree_EnableSheme As Boolean, Tree_BackColor As Color, Tree_ForeColor As Color
    Public Tree_Font As Font, Tree_BorderStyle As BorderStyle, MeTree_EnableSheme As Boolean


    Public Grid_EnableSheme As Boolean
    Public Grid_BackColor As Color, Grid_ForeColor As Color
    Public Grid_Font As Font, Grid_CaptionForeColor As Color, Grid_CaptionBackColor As Color
    Public Grid_CaptionFont As Font, Grid_GridLineColor As Color
    Public AllBackColor As Color, LinkColor As Color
    Public Grid_HeaderFont As Font, Grid_HeaderForeColor As Color, Grid_HeaderBackColor As Color
    Public Grid_BorderStyle As BorderStyle
    Public Grid_SelectionBackColor As Color, Grid_SelectionForeColor As Color
    Public Grid_ParentRowsBackColor As Color, Grid_ParentRowsForeColor As Color
    Public Grid_BackgroundColor As Color, MeGrid_EnableSheme As Boolean
    Public List_EnableSheme As Boolean
    Public List_BackColor As Color, List_ForeColor As Color
    Public List_Font As Font, List_BorderStyle As BorderStyle, MeList_EnableSheme As Boolean


    Public Cmb_EnableSheme As Boolean, Cmb_BackColor As Color, Cmb_ForeColor As Color
    Public Cmb_Font As Font, MeCmb_EnableSheme As Boolean

    Public Ckd_EnableSheme As Boolean, Ckd_BackColor As Color, Ckd_ForeColor As Color
    Public Ckd_Font As Font, MeCkd_EnableSheme As Boolean

    Public Check_EnableSheme As Boolean, Check_BackColor As Color, Check_ForeColor As Color
    Public Check_Font As Font, Check_FlatStyle As FlatStyle, MeCheck_EnableSheme As Boolean

    Public Radio_EnableSheme As Boolean, Radio_BackColor As Color, Radio_ForeColor As Color
    Public Radio_Font As Font, MeRadio_EnableSheme As Boolean

    Public Link_EnableSheme As Boolean, Link_ForeColor As Color, Link_BackColor As Color, Link_Font As Font
    Public Link_ActiveLinkColor As Color, Link_DisabledLinkColor As Color, Link_LinkColor As Color
    Public Link_VisitedLinkColor As Color, MeLink_EnableSheme As Boolean

    Public Tab_EnableSheme As Boolean, Tab_Font As Font
    Public TabPage_EnableSheme As Boolean, TabPage_BackColor As Color, TabPage_ForeColor As Color
    Public TabPage_Font As Font, MeTabPage_EnableSheme As Boolean


    Public Context_EnableSheme As Boolean
    Public Context_BackColor1 As Color, Context_BackColor2 As Color
    Public Context_SeleBackColor1 As Color, Context_SeleBackColor2 As Color
    Public Context_ForeColor1 As Color, Context_ForeColor2 As Color
    Public Context_SeleForeColor1 As Color, Context_SeleForeColor2 As Color
    Public Context_DisabledForeColor1 As Color, Context_DisabledForeColor2 As Color
    Public Context_Font As Font, Context_SeleFont As Font
    Public Context_TypeFillBackColor As String, Context_TypeFillSeleBackColor As String
    Public Context_TypeFillForeColor As String, Context_TypeFillSeleForeColor As String, Context_TypeFillDisabledForeColor As String
    Public MeContext_EnableSheme As Boolean
    Public MeContext_BackColor1 As Color, MeContext_BackColor2 As Color
    Public MeContext_SeleBackColor1 As Color, MeContext_SeleBackColor2 As Color
    Public MeContext_ForeColor1 As Color, MeContext_ForeColor2 As Color
    Public MeContext_SeleForeColor1 As Color, MeContext_SeleForeColor2 As Color
    Public MeContext_DisabledForeColor1 As Color, MeContext_DisabledForeColor2 As Color
    Public MeContext_Font As Font, MeContext_SeleFont As Font
    Public MeContext_TypeFillBackColor As String, MeContext_TypeFillSeleBackColor As String
    Public MeContext_TypeFillForeColor As String, MeContext_TypeFillSeleForeColor As String, MeContext_TypeFillDisabledForeColor As String

    Public Report_EnableSheme As Boolean, Report_BackColor As Color, Report_ForeColor As Color
    Public Report_Font As Font, MeReport_EnableSheme As Boolean


    Public Main_EnableSheme As Boolean
    Public Main_BackColor1 As Color, Main_BackColor2 As Color
    Public Main_SeleBackColor1 As Color, Main_SeleBackColor2 As Color
    Public Main_ForeColor1 As Color, Main_ForeColor2 As Color
    Public Main_SeleForeColor1 As Color, Main_SeleForeColor2 As Color
    Public Main_DisabledForeColor1 As Color, Main_DisabledForeColor2 As Color
    Public Main_Font As Font, Main_SeleFont As Font
    Public Main_TypeFillBackColor As String, Main_TypeFillSeleBackColor As String
    Public Main_TypeFillForeColor As String, Main_TypeFillSeleForeColor As String
    Public Main_TypeFillLeftColor As String, Main_LeftColor1 As Color, Main_LeftColor2 As Color
    Public Main_BorderColor As Color, Main_LineColor As Color
    Public MeMain_BackColor1 As Color, MeMain_BackColor2 As Color
    Public MeMain_SeleBackColor1 As Color, MeMain_SeleBackColor2 As Color
    Public MeMain_ForeColor1 As Color, MeMain_ForeColor2 As Color
    Public MeMain_SeleForeColor1 As Color, MeMain_SeleForeColor2 As Color
    Public MeMain_DisabledForeColor1 As Color, MeMain_DisabledForeColor2 As Color
    Public MeMain_Font As Font, MeMain_SeleFont As Font
    Public MeMain_TypeFillBackColor As String, MeMain_TypeFillSeleBackColor As String
    Public MeMain_TypeFillForeColor As String, MeMain_TypeFillSeleForeColor As String
    Public MeMain_TypeFillLeftColor As String, MeMain_LeftColor1 As Color, MeMain_LeftColor2 As Color


    Public MainLine_EnableSheme As Boolean
    Public MainLine_BackColor1 As Color, MainLine_BackColor2 As Color
    Public MainLine_SeleBackColor1 As Color, MainLine_SeleBackColor2 As Color
    Public MainLine_ForeColor1 As Color, MainLine_ForeColor2 As Color
    Public MainLine_SeleForeColor1 As Color, MainLine_SeleForeColor2 As Color
    Public MainLine_DisabledForeColor1 As Color, MainLine_DisabledForeColor2 As Color
    Public MainLine_Font As Font, MainLine_SeleFont As Font
    Public MainLine_TypeFillBackColor As String, MainLine_TypeFillSeleBackColor As String, MainLine_TypeFillForeColor As String, MainLine_TypeFillSeleForeColor As String
    Public MeMainLine_BackColor1 As Color, MeMainLine_BackColor2 As Color
    Public MeMainLine_SeleBackColor1 As Color, MeMainLine_SeleBackColor2 As Color
    Public MeMainLine_ForeColor1 As Color, MeMainLine_ForeColor2 As Color
    Public MeMainLine_SeleForeColor1 As Color, MeMainLine_SeleForeColor2 As Color
    Public MeMainLine_DisabledForeColor1 As Color, MeMainLine_DisabledForeColor2 As Color
    Public MeMainLine_Font As Font, MeMainLine_SeleFont As Font
    Public MeMainLine_TypeFillBackColor As String, MeMainLine_TypeFillSeleBackColor As String
    Public MeMainLine_TypeFillForeColor As String, MeMainLine_TypeFillSeleForeColor As String

    Public MainForm_EnableSheme As Boolean, MainForm_ForeColor As Color, MainForm_BackColor As Color, MainForm_Font As Font, MainForm_Opacity As Double
    Public MeMainForm_EnableSheme As Boolean, MeMainForm_ForeColor As Color, MeMainForm_BackColor As Color, MeMainForm_Font As Font, MeMainForm_Opacity As Double


    Public Status_EnableSheme As Boolean, Status_ForeColor As Color, Status_Font As Font
    Public Status_BackColor1 As Color, Status_BackColor2 As Color, Status_TypeFill As String
    Public MeStatus_EnableSheme As Boolean, MeStatus_ForeColor As Color, MeStatus_Font As Font
    Public MeStatus_BackColor1 As Color, MeStatus_BackColor2 As Color, MeStatus_TypeFill As String

    Public s_Add As String = "System.Windows.Forms."
    Public NameFileLoadSheme As String, DefaultNameFileLoadSheme As String = "Standard.col"

    Public SEnter As String = "Вход в программу", BEnter As Boolean
    Public SExit As String = "Выход из программы", BExit As Boolean
    Public SEnterMenu As String = "Вход в меню", BEnterMenu As Boolean
    Public SExitMenu As String = "Выход из меню", BExitMenu As Boolean
    Public SEnterForm As String = "Открытие формы", BEnterForm As Boolean
    Public SExitForm As String = "Закрытие формы", BExitForm As Boolean
    Public SRead As String = "Чтение", BRead As Boolean
    Public SMod As String = "Изменение", BMod As Boolean, BModF As Boolean
    Public SAdd As String = "Добавление", BAdd As Boolean, BAddF As Boolean
    Public SDele As String = "Удаление", BDele As Boolean, BDeleF As Boolean
    Public SprKod As String
    Public JobSQL As Boolean
    Public GlobRead As Boolean, GlobDel As Boolean, GlobAdd As Boolean, GlobMod As Boolean
    ''' <summary>
    ''' OleDb and SqlClient objects cannot be mixed: an OleDbDataAdapter works only through an
    ''' OleDbConnection, and a SqlDataAdapter only through a SqlConnection. A command builder
    ''' derives INSERT, UPDATE and DELETE from its adapter's SELECT, which must read one table and
    ''' return its primary key or a unique column.
    ''' </summary>
    Public dsGlob As DataSet, cGlob As OleDbConnection, daGlob As OleDbDataAdapter, cbGlob As OleDbCommandBuilder
    Public cSQLGlob As SqlConnection, daSQLGlob As SqlDataAdapter, cbSQLGlob As SqlCommandBuilder


    Public enable_SelectMol As Boolean
    Public StrKodMol As String
    Public EnableShowMol As Boolean

    Public enable_SelectServicePeople As Boolean
    Public StrKodServicePeople As String
    Public EnableShowServicePeople As Boolean
    Public StrTextServicePeople As String
    Public StrKodPlan As String
    Public ShowServiceAll As Boolean

    Public EFirmAdr As Boolean, EFirmUAdr As Boolean
    Public EFirmPhone As Boolean, EFirmFax As Boolean, EFirmEMail As Boolean, EFirmBoss As Boolean

    Public EShopAdr As Boolean, EShopUAdr As Boolean
    Public EShopPhone As Boolean, EShopFax As Boolean, EShopEMail As Boolean, EShopBoss As Boolean

    Public ESiteAdr As Boolean, ESiteUAdr As Boolean
    Public ESitePhone As Boolean, ESiteFax As Boolean, ESiteEMail As Boolean, ESiteBoss As Boolean


    Public EPeopleTn As Boolean
    Public EPeopleAdr As Boolean, EPeopleNetName As Boolean, EPeoplePhone As Boolean
    Public EPeopleDol As Boolean, EPeopleEmail As Boolean, EPeopleSot As Boolean

    Public EPlaceNetName As Boolean
    Public EPlaceAdr As Boolean, EPlaceHar As Boolean, EPlacePhoneP As Boolean, EPlaceEmailP As Boolean


    Public EDeviceType As Boolean, EDeviceModel As Boolean, EDeviceSerNom As Boolean, EDeviceInvNom As Boolean, EDeviceBillNom As Boolean, EDeviceBillDate As Boolean
    Public EDeviceDatePost As Boolean, EDeviceDatePlacing As Boolean, EDeviceNote As Boolean
    Public EDeviceWayBillNom As Boolean, EDeviceWayBillDate As Boolean
    Public EDevicePayNom As Boolean, EDevicePayDate As Boolean
    Public EDevicePrice As Boolean

    ''' <summary>
    ''' Both are Nothing until set. VB's = operator treats Nothing and "" as equal, but
    ''' String.Equals does not.
    ''' </summary>
    Public ErrorEmptyString As String = " "

    Public User_Pictures As String

    Public ssdel As String

    Public PublicEnablePeople As Boolean
    Public PublicEnablePlace As Boolean
    Public PublicEnableDepot As Boolean
    Public PublicEnableDevice As Boolean
    Public PublicEnableTree As Boolean
    Public ImageDevices As String, ImageOutlay As String, ShowPicture As String
    ''' <summary>
    ''' StrShowDatePlacing is a Date despite the Str prefix, so it starts at DateTime.MinValue
    ''' rather than Nothing. The other StrShow fields on this line are strings.
    ''' </summary>
    Public StrShowNoteHM As String, StrShowDatePlacing As Date, StrShowFioPlacing As String, StrShowKodPlacing As String, StrShowKodState As String, StrShowLiquidate As String, StrShowKodLiquidate As String, StrShowNote As String
    Public EShowDatePlacing As Boolean, EShowFioPlacing As Boolean, EShowKodPlacing As Boolean, EShowKodState As Boolean, EShowLiquidate As Boolean, EShowKodLiquidate As Boolean, EShowNote As Boolean
    Public ShowDev As Boolean

    Public ProgTree As TreeView, ImgProg As ImageList

    Public PListAnd As Boolean, EnablePeriod As Boolean
    Public d_x1Per As Date, d_x2Per As Date
    Public TypeShowJur As Boolean
    Public PEnableSeleSQL As Boolean, PNT As Boolean
    Public PNameSQL As String, PNameUser As String, PPass As String, PDataBase As String
    Public Auto_StartMerge As Boolean
    ''' <summary>
    ''' The same applies to MainF. NullUser is a separate String.
    ''' </summary>
    Public NullUser As String, MainF As Form
End Module
