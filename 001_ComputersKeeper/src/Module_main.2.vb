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
    ''' These flags live for the whole run and are shared by every screen, so a value set by one
    ''' screen stays in force for the next until something resets it.
    ''' </summary>
    Public enable_select As Boolean = False
    Public enable_SelectPlace As Boolean = False
    Public enable_SelectPeople As Boolean = False
    Public enable_SelectModel As Boolean = False
    Public enable_Model As Boolean = False
    Public enable_Device As Boolean = False
    Public enable_Depot As Boolean = False

    Dim StrKodImportMag As String = "xxx"
    Dim EnGar As Boolean = False 'включено ли гар обслуживание к прибору
    Dim s_where As String = ""
    Dim bool_reg As Boolean = False
    Public s_where1 As String = "", s_where2 As String = "", s_where3 As String = ""
    Dim Auto_StartImport As Boolean = False 'начать проверку существующих пк для импорта в "Компьютеры"
    Dim MaxStrXlt As Integer = 40
    Dim EnSeekPeople As Boolean = False
    Dim EnSeekPlace As Boolean = False


    Dim ToExcel As Boolean = True
    Dim PUs1 As String = "", PUs2 As String = ""
    Dim UsDomName As Boolean = False

    ''' <summary>
    ''' Help page paths start with a backslash and are relative, so they only point at a file once
    ''' joined to a base folder.
    ''' </summary>
    Dim instr_fileOutlay As String = "\Ru\comp3.htm" 'выписки
    Dim instr_filePlace As String = "\Ru\kart2.htm" 'помещение
    Dim instr_fileSpr As String = "\Ru\kart5.htm" 'справочники
    Dim instr_fileStart As String = "\Ru\start.htm" 'начало
    Dim instr_fileKart As String = "\Ru\comp9.htm" 'резерв компьютеров и периферии
    Dim instr_fileDepot As String = "\Ru\comp10.htm" 'к/ф комп.
    Dim instr_fileProgr As String = "\Ru\comp11.htm" 'к/ф прог.
    Dim instr_fileSprDevice As String = "\Ru\comp2.htm" 'Устройства
    Dim instr_fileDevice As String = "\Ru\comp4.htm" 'оперативный учет
    Dim instr_fileSeek As String = "\Ru\comp8.htm" 'Найденное
    Dim instr_fileImport As String = "\Ru\oper5.htm" 'ипорты
    Dim instr_fileOper As String = "\Ru\operbux.htm" 'Операции со структурой
    Dim instr_fileConf As String = "\Ru\oper2.htm" 'инф. о конфиг. компьютеров
    Dim instr_fileChange As String = "\Ru\oper3.htm" 'перенос оборуд.
    Dim instr_fileEvent As String = "\Ru\oper4.htm" 'инф. об установ. на устр.
    Dim instr_fileRep As String = "\Ru\report.htm"
    Dim instr_fileRep3 As String = "\Ru\report3.htm"
    Dim instr_fileRep4 As String = "\Ru\report4.htm"
    Dim instr_fileRep5 As String = "\Ru\report5.htm"
    Dim instr_fileRep6 As String = "\Ru\report6.htm"
    Dim instr_fileRep7 As String = "\Ru\report7.htm"
    Dim instr_fileRep8 As String = "\Ru\report8.htm"
    Dim instr_fileRep9 As String = "\Ru\report9.htm"
    Dim instr_fileRep10 As String = "\Ru\report10.htm"
    Dim instr_fileRep11 As String = "\Ru\report11.htm"
    Dim instr_fileRep12 As String = "\Ru\report12.htm"
    Dim instr_fileRep13 As String = "\Ru\report13.htm"
    Dim instr_fileColor As String = "\Ru\color.htm"
    Dim instr_fileAju As String = "\Ru\aju.htm"
    Dim instr_fileAdmin As String = "\Ru\admin.htm"
    Dim instr_fileMag As String = "\Ru\mag1.htm"
    Dim instr_fileMerge As String = "\Ru\merge.htm"
    Dim instr_fileAct As String = "\Ru\activation.htm"

    Public PEnableSprSele As Boolean = False
    Public PSprKod As String = "xxx"
    Public PSprName As String = ""
    Dim PCheckToch As Boolean = False
    Dim PCheckPerv As Boolean = False

    Public CheckN As Boolean = False

    Public PbMol As Boolean = False
    Public PbService As Boolean = False

    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 121 rows (0 to 120) of two columns (0 and
    ''' 1).
    ''' </summary>
    Dim Arr_Menu(120, 1) As String 'перевод элементов меню
    Public ShowPrice2 As Double = 0, ShowPrice3 As Double = 0 'рабочие переменные для передачи в industrial

    ''' <summary>
    ''' This is 37 rows (0 to 36) by two columns.
    ''' </summary>
    Dim arr_1(36, 1) As String 'для полей в отчетах и выписках
    ''' <summary>
    ''' Today is read once, when the module is first used. It does not move forward if the program
    ''' stays open past midnight.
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
    Dim eckb1 As Boolean = False, eckb2 As Boolean = False, eckb3 As Boolean = False
    Public kShow As Integer = 0  'указатель на устройство в кошеле или площадке

    ''' <summary>
    ''' This is 37 rows by two columns, indices 0 to 36 and 0 to 1.
    ''' </summary>
    Dim arr_Code(36, 1) As String 'массив(name,type,kod)
    Public d_Char As String = "" 'разделительный символ для таблицы или импорта

    Dim PEnableImport As Boolean = False
    Dim PNameFileImport As String = "" 'файл для импорта!
    ''' <summary>
    ''' Like showDate, this is fixed when the module is first used.
    ''' </summary>
    Public dateReg As Date = Today
End Module
