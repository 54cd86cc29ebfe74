' Holds module-wide state shared across the program: Boolean switches for selection, editing, move
' and import modes, relative paths of help pages, and working values that one part of the program
' leaves for another to read. There is no executable code here; each field keeps its initializer
' until other code assigns it. Code that reads a value therefore depends on earlier code having
' set it. Fields declared with Dim are private to this module, while the Public ones are visible
' everywhere in the project.
Imports System.Management
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.NetworkInformation
Imports System.Xml.Serialization
Imports CrystalDecisions.Shared
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Security.Cryptography.X509Certificates
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb

Partial Module Module_main

    ''' <summary>
    ''' Every selection and editing switch in this group starts False, so whatever it gates stays
    ''' off until code elsewhere sets it.
    ''' </summary>
    Public enable_select As Boolean = False
    Public enable_SelectPlace As Boolean = False
    Public enable_SelectPeople As Boolean = False
    Public enable_SelectModel As Boolean = False
    Public enable_Model As Boolean = False
    Public enable_Device As Boolean = False
    Public enable_Depot As Boolean = False

    ''' <summary>
    ''' Starts as the literal "xxx" rather than empty, the same initial value given to PSprKod.
    ''' </summary>
    Public StrKodImportMag As String = "xxx"
    Public EnGar As Boolean = False 'включено ли гар обслуживание к прибору
    Public s_where As String = ""
    Public bool_reg As Boolean = False
    ''' <summary>
    ''' One statement declares three strings, each with its own initializer, so all three start
    ''' empty rather than Nothing.
    ''' </summary>
    Public s_where1 As String = "", s_where2 As String = "", s_where3 As String = ""
    ''' <summary>
    ''' Declared with Dim at module level, so it is private to this module.
    ''' </summary>
    Dim Auto_StartImport As Boolean = False 'начать проверку существующих пк для импорта в "Компьютеры"
    Dim MaxStrXlt As Integer = 40
    Public EnSeekPeople As Boolean = False
    Public EnSeekPlace As Boolean = False


    Public ToExcel As Boolean = True
    Public PUs1 As String = "", PUs2 As String = ""
    Public UsDomName As Boolean = False

    ''' <summary>
    ''' Each help path begins with a backslash and names no drive. It must be joined onto a base
    ''' folder before it can be opened, and every entry points into the Ru subfolder.
    ''' </summary>
    Public instr_fileOutlay As String = "\Ru\comp3.htm" 'выписки
    Public instr_filePlace As String = "\Ru\kart2.htm" 'помещение
    Public instr_fileSpr As String = "\Ru\kart5.htm" 'справочники
    Public instr_fileStart As String = "\Ru\start.htm" 'начало
    Public instr_fileKart As String = "\Ru\comp9.htm" 'резерв компьютеров и периферии
    Public instr_fileDepot As String = "\Ru\comp10.htm" 'к/ф комп.
    Public instr_fileProgr As String = "\Ru\comp11.htm" 'к/ф прог.
    Public instr_fileSprDevice As String = "\Ru\comp2.htm" 'Устройства
    Public instr_fileDevice As String = "\Ru\comp4.htm" 'оперативный учет
    Public instr_fileSeek As String = "\Ru\comp8.htm" 'Найденное
    Public instr_fileImport As String = "\Ru\oper5.htm" 'ипорты
    Public instr_fileOper As String = "\Ru\operbux.htm" 'Операции со структурой
    Public instr_fileConf As String = "\Ru\oper2.htm" 'инф. о конфиг. компьютеров
    Public instr_fileChange As String = "\Ru\oper3.htm" 'перенос оборуд.
    Public instr_fileEvent As String = "\Ru\oper4.htm" 'инф. об установ. на устр.
    ''' <summary>
    ''' The numbered report pages run from 3 to 13, and there is no report2 entry.
    ''' </summary>
    Public instr_fileRep As String = "\Ru\report.htm"
    Public instr_fileRep3 As String = "\Ru\report3.htm"
    Public instr_fileRep4 As String = "\Ru\report4.htm"
    Public instr_fileRep5 As String = "\Ru\report5.htm"
    Public instr_fileRep6 As String = "\Ru\report6.htm"
    Public instr_fileRep7 As String = "\Ru\report7.htm"
    Public instr_fileRep8 As String = "\Ru\report8.htm"
    Public instr_fileRep9 As String = "\Ru\report9.htm"
    Public instr_fileRep10 As String = "\Ru\report10.htm"
    Public instr_fileRep11 As String = "\Ru\report11.htm"
    Public instr_fileRep12 As String = "\Ru\report12.htm"
    Public instr_fileRep13 As String = "\Ru\report13.htm"
    Public instr_fileColor As String = "\Ru\color.htm"
    Public instr_fileAju As String = "\Ru\aju.htm"
    Public instr_fileAdmin As String = "\Ru\admin.htm"
    Public instr_fileMag As String = "\Ru\mag1.htm"
    Public instr_fileMerge As String = "\Ru\merge.htm"
    Public instr_fileAct As String = "\Ru\activation.htm"

    Public PEnableSprSele As Boolean = False
    Public PSprKod As String = "xxx"
    Public PSprName As String = ""
    Public PCheckToch As Boolean = False
    Public PCheckPerv As Boolean = False

    Public CheckN As Boolean = False

    Public PbMol As Boolean = False
    Public PbService As Boolean = False

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this array has 121 rows (0 to 120) of two
    ''' columns (0 and 1).
    ''' </summary>
    Public Arr_Menu(120, 1) As String 'перевод элементов меню
    Public ShowPrice2 As Double = 0, ShowPrice3 As Double = 0 'рабочие переменные для передачи в industrial

    ''' <summary>
    ''' Private to the module, with 37 rows (0 to 36) of two columns each.
    ''' </summary>
    Dim arr_1(36, 1) As String 'для полей в отчетах и выписках
    ''' <summary>
    ''' Today is read once, when the module's fields are initialized. The value does not advance by
    ''' itself if the program runs past midnight.
    ''' </summary>
    Public showDate As Date = Today
    Public enable_Move As Boolean = False 'для объявления перемещения

    Public enable_DeviceDepot As Boolean = False
    Public enable_DevicePlace As Boolean = False
    Public enable_DevicePeople As Boolean = False

    Public kod_Move As Integer = 0
    Public type_Move As Integer = 0 '0-место , 1-люди
    Public enable_DD As Boolean = False
    Public kod_show As Integer = 0    'код устройства для перемещения
    Public intTypeMove As Integer = 0 '0-в резерв,1-к/ф

    Public kod_ShowDevice As Integer = 0
    Public strWhere As String = ""
    Public enable_Clone As Boolean = False
    Public n_Copy As Integer = 0
    Public eckb1 As Boolean = False, eckb2 As Boolean = False, eckb3 As Boolean = False
    Public kShow As Integer = 0  'указатель на устройство в кошеле или площадке

    ''' <summary>
    ''' With bounds 36 and 1, this array has 37 rows but only two columns per row, indexes 0 and 1.
    ''' </summary>
    Dim arr_Code(36, 1) As String 'массив(name,type,kod)
    ''' <summary>
    ''' Starts empty, so any code that splits or joins on it needs a separator assigned first.
    ''' </summary>
    Public d_Char As String = "" 'разделительный символ для таблицы или импорта

    Public PEnableImport As Boolean = False
    Public PNameFileImport As String = "" 'файл для импорта!
    ''' <summary>
    ''' Like showDate, this captures the date only once, at module initialization.
    ''' </summary>
    Public dateReg As Date = Today
End Module
