' Holds the constructor, disposal and instance fields of a form class built on
' Computers_Keeper.parent. The constructor builds the designer controls and then calls init_comp.
' The fields hold several kinds of state: a file path, message texts, English property labels,
' Russian device-category titles, display arrays and counters, and an image list.
Imports System.Data.OleDb
Imports System.Management
Imports System.Security
Imports System.Runtime.InteropServices

Partial Public Class frmShowCfk
  Inherits Computers_Keeper.parent

#Region " Код, автоматически добавленный конструктором форм Windows "

    ''' <summary>
    ''' Field initializers, including the image list, run right after MyBase.New and before
    ''' InitializeComponent. init_comp runs last, so it sees both the designer controls and the
    ''' initialized fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub

    'Форма переопределяет метод Dispose, чтобы очистить список компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit dispose (disposing True), and
        ' only if the designer created it.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base dispose runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form. 
    'Не изменяйте ее в редакторе исходного кода.
#End Region

    ''' <summary>
    ''' Starts empty until a full file path is assigned.
    ''' </summary>
    Private f_N As String = "" 'Полный путь к файлу

    ''' <summary>
    ''' The message texts mean "File not found.", "Error." and "File format not recognized."
    ''' </summary>
    Dim s1 As String = "Файл не найден." 'Ид. 61
    Dim s2 As String = "Ошибка." 'Ид. 511
    Dim s3 As String = "Формат файла не опознан." 'Ид. 681

    ''' <summary>
    ''' Means "Computer configuration -" and ends in a dash.
    ''' </summary>
    Dim s4 As String = "Конфигурация компьютера -" 'Ид. 921

#Region "Новые."

    ''' <summary>
    ''' English column labels. Several texts repeat under different fields: Name appears in s_l1,
    ''' s_l28, s_l40, s_l45, s_l54, s_l61 and s_l65, and Status appears in s_l9, s_l27, s_l39, s_l44
    ''' and s_l53.
    ''' </summary>
    Dim s_l1 As String = "Name"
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
    ''' <summary>
    ''' Same text as s_l5, which includes the Mb unit.
    ''' </summary>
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
    ''' Unlike s_l5 and s_l6, these two labels carry no Mb suffix.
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
    ''' Russian device-category titles. Past s_l109 the suffix continues as 1010, 1011 and so on up
    ''' to 10111 rather than 110, so the names do not sort numerically.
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
    ''' Further English labels that continue the s_l101 suffix series.
    ''' </summary>
    Dim s_l10112 As String = "Description"
    Dim s_l10113 As String = "File"
    Dim s_l10114 As String = "PatchSize"
    Dim s_l10115 As String = "Product"
    Dim s_l10116 As String = "ProductCode"
    Dim s_l10117 As String = "SettingID"

#End Region

#Region "Переменные показа данных."

    ''' <summary>
    ''' Declared with upper bound 35, so it holds 36 elements, indices 0 through 35.
    ''' </summary>
    Dim a_S(35) As String 'Массив полей с показом

    ''' <summary>
    ''' Both indexes start at 0, so the current and previous values are equal until one of them
    ''' changes.
    ''' </summary>
    Dim k_Name As Integer = 0 'Индекс имени параметра
    Dim k_NameOld As Integer = 0 'Предыдущий индекс имени параметра

    ''' <summary>
    ''' Upper bound 20 gives 21 elements, indices 0 through 20.
    ''' </summary>
    Dim s_Item(20) As String 'Массив подписанных строк

    Dim Ind_Image As Integer = 0 'Индекс иконки

#End Region

#Region "Переменные сохранения информации."

    ''' <summary>
    ''' Both strings start empty.
    ''' </summary>
    Dim s_z As String = "" 'Наименование класса
    Dim t_z As String = ""

#End Region

    Dim g_mint As Integer = 0
    Dim t_hdd As Integer = 0
    Dim free_hdd As Integer = 0

    ''' <summary>
    ''' Created during construction, before the constructor body runs, so it already exists when
    ''' init_comp is called.
    ''' </summary>
    Dim iml1Prod As System.Windows.Forms.ImageList = New System.Windows.Forms.ImageList

End Class
