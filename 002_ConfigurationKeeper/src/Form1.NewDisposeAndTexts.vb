' Builds the main form, releases its designer components on disposal, and holds the form's shared
' text fields and working state. The fields cover the program title, the ".cfk" file extension,
' separator pieces, Russian message texts, column headers, and device category names, plus buffers
' and counters. The constructor must run InitializeComponent before init_comp, and Dispose hands
' off to the base form last.
Option Strict Off
Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Creates the form; InitializeComponent builds the designer controls, and init_comp runs only
    ''' after that has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only when disposing is True; on the finalizer path (False)
        ' they may already be gone.
        If disposing Then
            ' components stays Nothing when the designer added no non-visual components, so this
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called on both paths so the base Form always frees its own window resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region
    ''' <summary>
    ''' The program title and file extension are kept as plain fields, so changing them here changes
    ''' every use within the class.
    ''' </summary>
    Dim ProgID As String = "Configuration Keeper"
    Dim r As String = ".cfk"
    Dim f_N As String = ""
    ''' <summary>
    ''' Separator pieces: a " = " joiner, square brackets, and a run of dashes, presumably used to
    ''' compose text lines.
    ''' </summary>
    Dim add_S As String = " = "
    Dim add_S1 As String = "["
    Dim add_S2 As String = "]"
    Dim add_B As String = "---------------"
    Dim txt_Ver As String = "Version"
    Dim txt_Date As String = "Date"
    Dim txt_Time As String = "Time"
    ''' <summary>
    ''' Messages in Russian meaning "File not found.", "Error." and "File format not recognized."
    ''' </summary>
    Dim s1 As String = "Файл не найден."
    Dim s2 As String = "Ошибка."
    Dim s3 As String = "Формат файла не опознан."
    '	===	Названия столбцов
    Dim s_l1 As String = "Name"
    ''' <summary>
    ''' Several header texts recur (Name, Status, Description, InstallDate, Size, Mb). Each is a
    ''' separate field, so editing one leaves its duplicates unchanged.
    ''' </summary>
    Dim s_l2 As String = "Description"
    Dim s_l3 As String = "DriveType"
    Dim s_l4 As String = "FileSystem"
    Dim s_l5 As String = "Size, Mb"
    Dim s_l6 As String = "FreeSpace, Mb"
    Dim s_l7 As String = "VolumeName"
    Dim s_l8 As String = "VolumeSerialNumber"
    Dim s_l9 As String = "Status"
    Dim s_l10 As String = "DeviceLocator"
    Dim s_l11 As String = "BankLabel"
    Dim s_l12 As String = "Capacity, Mb"
    Dim s_l13 As String = "Datawidth"
    Dim s_l14 As String = "FormFactor"
    Dim s_l15 As String = "MemoryType"
    Dim s_l16 As String = "TotalWidth"
    Dim s_l17 As String = "Tag"
    Dim s_l18 As String = "Model"
    Dim s_l19 As String = "Size, Mb"
    Dim s_l20 As String = "InterfaceType"
    Dim s_l21 As String = "Manufacturer"
    Dim s_l22 As String = "TotalCylinders"
    Dim s_l23 As String = "TotalHeads"
    Dim s_l24 As String = "TotalSectors"
    Dim s_l25 As String = "TotalTracks"
    Dim s_l26 As String = "Signature"
    Dim s_l27 As String = "Status"
    Dim s_l28 As String = "Name"
    Dim s_l29 As String = "Default"
    Dim s_l30 As String = "Local"
    Dim s_l31 As String = "PortName"
    Dim s_l32 As String = "NetWork"
    Dim s_l33 As String = "Shared"
    Dim s_l34 As String = "ShareName"
    Dim s_l35 As String = "HorizontalResolution"
    Dim s_l36 As String = "VerticalResolution"
    Dim s_l37 As String = "PrintProcessor"
    Dim s_l38 As String = "WorkOffline"
    Dim s_l39 As String = "Status"
    Dim s_l40 As String = "Name"
    Dim s_l41 As String = "Path"
    Dim s_l42 As String = "Description"
    Dim s_l43 As String = "Type"
    Dim s_l44 As String = "Status"
    Dim s_l45 As String = "Name"
    Dim s_l46 As String = "Description"
    Dim s_l47 As String = "DriveType"
    Dim s_l48 As String = "FileSystem"
    ''' <summary>
    ''' Unlike s_l5 ("Size, Mb"), these headers carry no unit suffix.
    ''' </summary>
    Dim s_l49 As String = "Size"
    Dim s_l50 As String = "FreeSpace"
    Dim s_l51 As String = "VolumeName"
    Dim s_l52 As String = "VolumeSerialNumber"
    Dim s_l53 As String = "Status"
    Dim s_l54 As String = "Name"
    Dim s_l55 As String = "Version"
    Dim s_l56 As String = "Vendor"
    Dim s_l57 As String = "InstallDate"
    Dim s_l58 As String = "GroupName"
    Dim s_l59 As String = "InstallDate"
    Dim s_l60 As String = "UserName"
    Dim s_l61 As String = "Name"
    Dim s_l62 As String = "Command"
    Dim s_l63 As String = "Location"
    Dim s_l64 As String = "User"
    Dim s_l65 As String = "Name"
    Dim s_l66 As String = "CommandLine"
    Dim s_l67 As String = "WorkingSetSize"

    ''' <summary>
    ''' Russian names of device categories such as video card, keyboard and processor. The suffixes
    ''' run 109, 1010, 1011 rather than 110, so sorting by field name does not follow list order.
    ''' </summary>
    Dim s_l100 As String = "DVD и CD-ROM"
    Dim s_l101 As String = "IDE ATA/ATAPI контроллеры"
    Dim s_l102 As String = "Видеокарта"
    Dim s_l103 As String = "Дисковод FDD"
    Dim s_l104 As String = "Дисковод HDD"
    Dim s_l105 As String = "Звуковая карта"
    Dim s_l106 As String = "Клавиатура"
    Dim s_l107 As String = "Системный блок"
    Dim s_l108 As String = "Контроллеры гибких дисков"
    Dim s_l109 As String = "Контроллеры USB"
    Dim s_l1010 As String = "Монитор"
    Dim s_l1011 As String = "Мышь"
    Dim s_l1012 As String = "Порты (COM и LPT)"
    Dim s_l1013 As String = "Процессор"
    Dim s_l1014 As String = "Сетевая плата"
    Dim s_l1015 As String = "Системные устройства"
    Dim s_l1016 As String = "Модем"
    Dim s_l1017 As String = "PCMCIA"
    Dim s_l1018 As String = "Flash"
    Dim s_l1019 As String = "RAID"
    Dim s_l10110 As String = "IR"
    Dim s_l10111 As String = "Strimmer"

    ''' <summary>
    ''' A further set of English column headers after the device categories.
    ''' </summary>
    Dim s_l10112 As String = "Description"
    Dim s_l10113 As String = "File"
    Dim s_l10114 As String = "PatchSize"
    Dim s_l10115 As String = "Product"
    Dim s_l10116 As String = "ProductCode"
    Dim s_l10117 As String = "SettingID"


    ''' <summary>
    ''' VB bounds are inclusive, so this array holds 36 elements, indexed 0 to 35.
    ''' </summary>
    Dim a_S(35) As String

    Dim k_Name As Integer = 0
    Dim k_NameOld As Integer = 0
    ''' <summary>
    ''' Holds 21 elements, indexed 0 to 20.
    ''' </summary>
    Dim s_Item(20) As String
    Dim Ind_Image As Integer = 0
    Dim s_z As String = ""
    Dim t_z As String = ""
    Dim g_mint As Integer = 0
    Dim t_hdd As Integer = 0
    Dim free_hdd As Integer = 0


End Class
