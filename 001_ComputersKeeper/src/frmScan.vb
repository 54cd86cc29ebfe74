' Holds the state of a network scanning form: Windows Forms controls, an Active Directory entry,
' file handles for configuration and log output, and fixed-size string tables for each kind of
' hardware and software found on a computer. The imports bring in Active Directory, WMI, file I/O
' and both OleDb and SQL Server data access, so one form instance owns all of these objects at
' once. Each category table is paired with a Cur_ counter and a pair of Russian message texts for
' the absent and present cases. The constructor builds the designer controls first and then calls
' init_comp, and Dispose releases the designer component container before the base form.
Imports System.ComponentModel
Imports System.DirectoryServices
Imports System.Management
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class frmScan
    Inherits parent


    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until code elsewhere in the class gives it
    ''' dimensions with ReDim or assignment.
    ''' </summary>
    Dim s_Comp As String(,)
    ''' <summary>
    ''' Created with no path, so it is an unbound directory entry until its Path is set.
    ''' </summary>
    Dim entryPC As New DirectoryEntry
    Dim iml1, iml2 As ImageList
    Dim mySelectedNode As TreeNode
    ''' <summary>
    ''' Public FileInfo and StreamWriter fields can be reached from outside the form, so any caller
    ''' can open or replace them while the form is in use.
    ''' </summary>
    Public F As System.IO.FileInfo
    Public F1 As System.IO.FileInfo
    Public F2 As System.IO.FileInfo
    Public F3 As System.IO.FileInfo
    Public Fl1 As System.IO.FileInfo
    Public Sw As System.IO.StreamWriter
    Public Sw1 As System.IO.StreamWriter
    Public Sw3 As System.IO.StreamWriter
    Public Swl As System.IO.StreamWriter
    ''' <summary>
    ''' Sr is typed as a StreamWriter even though its name reads like a reader; use it as a writer.
    ''' </summary>
    Private Fs As System.IO.FileStream
    Private Fsl As System.IO.FileStream
    Private Sr As System.IO.StreamWriter
    Public file_Name, file_Name1, file_Name2 As String
    Public file_Name3 As String
    Public comp_Name As String
    Public Arr As String()
    ''' <summary>
    ''' A VB array bound is the last index, so Arr1(20) has 21 slots, indexes 0 through 20.
    ''' </summary>
    Public Arr1(20) As String
    Public Author As String = "Copyright (C) John Smith, 2002-2015 http://www.vendor.example"
    Public add_B1 As String = "-"
    ''' <summary>
    ''' Inside this class an unqualified Len resolves to this Integer field and not to the Visual
    ''' Basic Len function, so string lengths here need Strings.Len or the Length property.
    ''' </summary>
    Public Len As Integer = 80
    Public Ver As String = "1.17"
    Public txt_Ver As String = "Version"
    Public Dat As Date
    Public txt_Date As String = "Date"
    Public txt_Time As String = "Time"
    Public Cur_Dir As String
    ''' <summary>
    ''' Bare file names with no directory, so they resolve against the process current directory
    ''' unless combined with Cur_Dir or another path first.
    ''' </summary>
    Public File_cfg As String = "Configuration Keeper.cfg"
    Public Aut As String = "Auto"
    Public ds1 As String = ""
    Public ns1 As String = ""
    Public File_Log As String = "Configuration Keeper.log"
    Public Err_Name As String
    Public Arr_File(,) As String
    Public Arr_File1(,) As String
    Public Arr_FileChanges() As String
    Public Max_ArrChan As Integer = 0
    Public Line_File As Integer = 0
    Public Line_File1 As Integer = 0
    Public Cur_Line As Integer = 0
    ''' <summary>
    ''' Declared as String but given the Integer 0, so the stored value is the text "0", not a
    ''' number.
    ''' </summary>
    Public Cur_Line1 As String = 0
    Public Name_Par As String = ""
    Public Value_Par As String = ""
    Public n_tmr As Integer = 60000
    Public n_Dir As String = "Directory"
    Public p_Dir As String = ""
    Public n_File As String = "FileName"
    Public p_File As String = ""
    Public n_Per As String = "Periodicity"
    Public p_Per As String = ""
    Public z_z As String = "This file is for set-up of the program Configuration Keeper."
    Public s_scan1 As String = "Beginning of scanning"
    Public s_scan2 As String = "OK"
    Public s_scan3 As String = "Mistake"
    Public N_Set As String = "Configuration Keeper"
    Public N_Sect As String = "Section1"
    Public N_Par As String = "Date of start"
    Public s1 As String = "Невозможно создать файл."
    Public s2 As String = "Ошибка."
    Public s3 As String = "Вы действительно хотите удалить файл"
    Public s4 As String = "Внимание ..."
    ''' <summary>
    ''' Declared with the literal bound 36, the same value as the constant m_m below, which gives 37
    ''' slots, indexes 0 through 36.
    ''' </summary>
    Public a_S(36) As String
    Private Const m_m As Integer = 36
    Public Name_Section As String
    Public Value_S As String
    Public b_OK As Boolean = False
    '-------------------------------------------------------------------------------------
    'Информация о Систем, в частности о компьютере .
    '-------------------------------------------------------------------------------------
    Private Const m_Data As Integer = 25
    ''' <summary>
    ''' Every category table below follows one shape: the constant is the last row index and 5 is
    ''' the last column index, so Arr_Data(25, 5) has 26 rows of 6 strings each. A Cur_ counter
    ''' declared next to each table starts at 0.
    ''' </summary>
    Public Arr_Data(m_Data, 5) As String
    Public s_Z As String = ""
    Public Cur_Data As Integer = 0
    ''' <summary>
    ''' Two rows by six columns, indexes (0..1, 0..5), the same column width as Arr_Data.
    ''' </summary>
    Public Proc_Data(1, 5) As String
    '-------------------------------------------------------------------------------------
    'Информация о дисководах.
    '-------------------------------------------------------------------------------------
    Private Const m_Drive As Integer = 7
    ''' <summary>
    ''' Eight rows (0 through 7) of six strings; any code that writes past row m_Drive throws
    ''' IndexOutOfRangeException because the size is fixed at declaration.
    ''' </summary>
    Public Arr_Drive(m_Drive, 5) As String
    Public Cur_Drive As Integer = 0
    Public s_d1 As String = "Не найден дисковод"
    Public s_d2 As String = "Обнаружен дисковод"
    '-------------------------------------------------------------------------------------
    'Информация о логических дисках.
    '-------------------------------------------------------------------------------------
    Private Const m_LDisk As Integer = 20
    Public Arr_LDisk(m_LDisk, 5) As String
    Public Cur_LDisk As Integer = 0
    Public s_ld1 As String = "Не найден логический диск"
    Public s_ld2 As String = "Обнаружен логический диск"
    '-------------------------------------------------------------------------------------
    'Информация о принтерах.
    '-------------------------------------------------------------------------------------
    Private Const m_LPrin As Integer = 20
    Public Arr_LPrin(m_LPrin, 5) As String
    Public Cur_LPrin As Integer = 0
    Public s_pd1 As String = "Не найден принтер"
    Public s_pd2 As String = "Обнаружен принтер"
    '-------------------------------------------------------------------------------------
    'Информация о сетевых ресурсах .
    '-------------------------------------------------------------------------------------
    Private Const m_Share As Integer = 100
    Public Arr_Share(m_Share, 5) As String
    Public Cur_Share As Integer = 0
    Public s_sd1 As String = "Закрыт доступ к ресурсу"
    Public s_sd2 As String = "Открыт доступ к ресурсу"
    '-------------------------------------------------------------------------------------
    'Информация об установленных программах.
    '-------------------------------------------------------------------------------------
    Private Const m_Prod As Integer = 10000
    ''' <summary>
    ''' The largest category table: 10001 rows by 6 columns, 60006 string slots, allocated when the
    ''' form is constructed.
    ''' </summary>
    Public Arr_Prod(m_Prod, 5) As String
    Public Cur_Prod As Integer = 0
    Public s_pr1 As String = "Удалена программа"
    Public s_pr2 As String = "Установлена программа"
    Public s_pr3 As String = "версия"
    Public s_pr4 As String = "от"
    '-------------------------------------------------------------------------------------
    'Информация об установленных группах программ в меню Пуск.
    '-------------------------------------------------------------------------------------
    Private Const m_Pg As Integer = 250
    Public Arr_Pg(m_Pg, 5) As String
    Public Cur_Pg As Integer = 0
    Public s_pg1 As String = "Удалена группа программ"
    Public s_pg2 As String = "Добавлена группа программ"
    Public s_pg3 As String = "user -"
    Public s_pg4 As String = "от"
    '-------------------------------------------------------------------------------------
    'Информация о программах установленных в Startup.
    '-------------------------------------------------------------------------------------
    Private Const m_Star As Integer = 100
    ''' <summary>
    ''' The s_ps3 to s_ps6 label texts below give four distinct prefixes to go with its six columns.
    ''' </summary>
    Public Arr_Star(m_Star, 5) As String
    Public Cur_Star As Integer = 0
    Public s_ps1 As String = "Удаление из Startup"
    Public s_ps2 As String = "Добавление в Startup"
    Public s_ps3 As String = "name -"
    Public s_ps4 As String = "command -"
    Public s_ps5 As String = "location -"
    Public s_ps6 As String = "user -"
    '-------------------------------------------------------------------------------------
    'Информация о мыши.
    '-------------------------------------------------------------------------------------
    Public add_X1 As String = ""
    Public s_m1 As String = "кнопок"
    '-------------------------------------------------------------------------------------
    'Информация о CD-ROM
    '-------------------------------------------------------------------------------------
    Private Const m_Cd As Integer = 6
    ''' <summary>
    ''' Seven rows for CD-ROM entries and four rows for floppy entries (Arr_Fl bound 3), both six
    ''' columns wide.
    ''' </summary>
    Public Arr_Cd(m_Cd, 5) As String
    Public Cur_Cd As Integer = 0
    Public s_cd1 As String = "Не найден CDROM"
    Public s_cd2 As String = "Найден CDROM"
    '-------------------------------------------------------------------------------------
    'Информация о Floppy
    '-------------------------------------------------------------------------------------
    Private Const m_Fl As Integer = 3
    Public Arr_Fl(m_Fl, 5) As String
    Public Cur_Fl As Integer = 0
    Public s_fl1 As String = "Не найден"
    Public s_fl2 As String = "Найден"
    '-------------------------------------------------------------------------------------
    'Информация о модеме
    '-------------------------------------------------------------------------------------
    Private Const m_Mod As Integer = 5
    Public Arr_Mod(m_Mod, 5) As String
    Public Cur_Mod As Integer = 0
    Public s_mod1 As String = "Не найден модем"
    Public s_mod2 As String = "Найден модем"
    '-------------------------------------------------------------------------------------
    'Информация о PCMCIA
    '-------------------------------------------------------------------------------------
    Private Const m_PCM As Integer = 10
    Public Arr_PCM(m_PCM, 5) As String
    Public Cur_PCM As Integer = 0
    Public s_pcm1 As String = "Не найден"
    Public s_pcm2 As String = "Найден"
    '-------------------------------------------------------------------------------------
    'Информация о флеш-кард-ридере
    '-------------------------------------------------------------------------------------
    Private Const m_Flash As Integer = 10
    Public Arr_Flash(m_Flash, 5) As String
    Public Cur_Flash As Integer = 0
    Public s_flash1 As String = "Не найдена"
    Public s_flash2 As String = "Найдена"
    '-------------------------------------------------------------------------------------
    'Информация о raid
    '-------------------------------------------------------------------------------------
    Private Const m_RAID As Integer = 10
    Public Arr_RAID(m_RAID, 5) As String
    Public Cur_RAID As Integer = 0
    Public s_raid1 As String = "Не найден"
    Public s_raid2 As String = "Найден"
    '-------------------------------------------------------------------------------------
    'Информация об инфракрасном порте
    '-------------------------------------------------------------------------------------
    Private Const m_IR As Integer = 10
    Public Arr_IR(m_IR, 5) As String
    Public Cur_IR As Integer = 0
    Public s_ir1 As String = "Не найден"
    Public s_ir2 As String = "Найден"
    '-------------------------------------------------------------------------------------
    'Информация о - TV тюнер
    '-------------------------------------------------------------------------------------
    Private Const m_Strim As Integer = 10
    Public Arr_Strim(m_Strim, 5) As String
    Public Cur_Strim As Integer = 0
    Public s_strim1 As String = "Не найден"
    Public s_strim2 As String = "Найден"
    Public Event Complete As CompleteEventHandler
    Public kk As Integer = 0
    Public Event Complete1 As Complete1EventHandler
    Public Event Complete2 As Complete2EventHandler
    Public Event Complete3 As Complete3EventHandler
    ''' <summary>
    ''' Bounds for the domain and computer tables; they are compile-time constants, so changing them
    ''' changes every allocation that uses them.
    ''' </summary>
    Private Const m_Arr_Comp As Integer = 50000
    Private Const m_Arr_Dom As Integer = 200
    ''' <summary>
    ''' Sized (200, 50000), that is 201 by 50001, about 10 million string references allocated with
    ''' each form instance. Its first index has the same bound as Arr_dom, so row d can line up with
    ''' the domain in Arr_dom(d).
    ''' </summary>
    Public Arr_comp(m_Arr_Dom, m_Arr_Comp) As String
    ''' <summary>
    ''' 201 slots, indexes 0 through 200, matching the first dimension of Arr_comp.
    ''' </summary>
    Public Arr_dom(m_Arr_Dom) As String
    Public i_Dom As Integer = 0
    Public i_Comp As Integer = 0
    Public Node1 As TreeNode
    Public sm_0 As String = "Дата"
    Public sm_1 As String = "Время"
    Public sm_2 As String = "Текст сообщения"
    Public sm_d1 As String = "Начало поиска доменов в сети"
    Public sm_d2 As String = "Число доменов в сети"
    Public sm_d3 As String = "Домен не найден"
    Public sm_d4 As String = "Количество компьютеров в сети"
    Public sm_d5 As String = "Попытка подключения к компьютеру"
    Public sm_d6 As String = "Определение конфигурации"
    Public sm_d7 As String = "Ошибка подключения к"
    Public sm_d8 As String = "Произошла ошибка при сканировании - "
    Public sm_d9 As String = "Отмена операции сканирования"
    Public sm_d10 As String = "Сканирование сети завершено"
    Public sm_d11 As String = "Успешно определена конфигурация"
    Public sm_d12 As String = "Время ожидания закончилось."
    Public s_wr As String = ""
    Public s_tr_1 As String = "Вся сеть"
    Public s_s1 As String = "Выберите компьютер."
    Public s_s2 As String = "Внимание ..."
    Public comp_Sn As String
    ''' <summary>
    ''' Public flags start False and are changed only by code that sets them elsewhere.
    ''' </summary>
    Public All As Boolean = False
    Public anf As Boolean = False
    Public C_ArrD_i As Integer = 0
    Public C_Arr_i As Integer = 0
    Public C_Arr_j As Integer = 0
    Public kol_Comp As Integer = 0
    Private item1 As ListViewItem
    Dim imlIP As ImageList
    ''' <summary>
    ''' The OleDb and SQL Server connection, adapter and command-builder fields stay Nothing until
    ''' assigned; only the DataSet below is created with the form.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder
    ''' <summary>
    ''' Created with the form, so it is never Nothing and either data path can fill tables into it.
    ''' </summary>
    Dim ds As New DataSet
    Dim dr As DataRow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods handle these controls through Handles clauses; the designer
    ''' code in InitializeComponent creates and assigns them.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents l_scan As System.Windows.Forms.ListView
    Friend WithEvents viewPC As System.Windows.Forms.TreeView
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents pct5 As System.Windows.Forms.PictureBox
    Friend WithEvents pgb1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents pgb2 As System.Windows.Forms.ProgressBar
    Friend WithEvents pct6 As System.Windows.Forms.PictureBox
    Friend WithEvents pct7 As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents nup1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents checkIPFix As System.Windows.Forms.CheckBox
    Friend WithEvents checkIP As System.Windows.Forms.CheckBox
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNameIP As System.Windows.Forms.TextBox
    Friend WithEvents pctIP As System.Windows.Forms.PictureBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents nup2 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' MyBase.New must run first so the inherited parent form is constructed before any controls
    ''' are added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs only after InitializeComponent, so the controls declared above already exist when
        ' it executes.
        init_comp()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only on an explicit Dispose, not during finalization, and skips the container when
        ' the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called in both cases so the base form always releases its own resources, whatever the
        ' value of disposing.
        MyBase.Dispose(disposing)
    End Sub
End Class
