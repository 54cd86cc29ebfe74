' Declares the private state of a form class that inherits Computers_Keeper.parent, and holds no
' methods. The data-access fields come in two parallel families with matching names: OleDb
' adapters and command builders (da1, cm1, daService…) and SqlClient ones (daSQL1, cmSQL1,
' sdaSQLService…). Each family pairs adapters with builders for the same tables. Both families sit
' beside datasets, data rows, image lists, tree nodes, Boolean flag arrays and String lookup
' arrays. Every field starts at its type's default (Nothing, False, 0) until code assigns it.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.management
Imports System.Data.SqlClient

Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' An OleDbDataAdapter accepts only an OleDbConnection, so the OleDb adapters below need this
    ''' connection and cannot use cSQL.
    ''' </summary>
    Private c As OleDbConnection 'объявляем новое подключение
    'Объявление глобальных переменных для Таблиц
    Private da1, da2, da3, da4, daD, daN, da5 As OleDbDataAdapter
    Private da6, da7, da8 As OleDbDataAdapter
    Private daGrFirm As OleDbDataAdapter
    Private daGrDepot As OleDbDataAdapter
    Private daNat As OleDbDataAdapter
    Private sdaService, sdaService1 As OleDbDataAdapter
    Private daF, daH, daT, daW As OleDbDataAdapter
    Private sdaPlaceService, sdaPlaceService1 As OleDbDataAdapter
    Private daEducation As OleDbDataAdapter
    Private daNationality As OleDbDataAdapter
    Private daFamilyStatus As OleDbDataAdapter
    Private daRelation As OleDbDataAdapter
    Private daTypeHoliday As OleDbDataAdapter
    Private daTypeTraining As OleDbDataAdapter
    Private daPost As OleDbDataAdapter
    Private daDoc As OleDbDataAdapter
    Private daDocuments As OleDbDataAdapter
    ''' <summary>
    ''' A command builder derives Insert, Update and Delete commands from its adapter's
    ''' SelectCommand. That only works when the select reads a single table and returns a primary or
    ''' unique key column, so changing an adapter's query can stop its builder from saving changes.
    ''' </summary>
    Private cm1, cm2, cm3, cm4, cmD, cmN, cm5 As OleDbCommandBuilder
    Private cm6, cm7, cm8 As OleDbCommandBuilder
    Private cmGrFirm As OleDbCommandBuilder
    Private cmGrDepot As OleDbCommandBuilder
    Private cmNat As OleDbCommandBuilder
    Private cbService, cbService1 As OleDbCommandBuilder
    Private cmF, cmH, cmT, cmW As OleDbCommandBuilder
    Private cbPlaceService, cbPlaceService1 As OleDbCommandBuilder
    Private cbEducation As OleDbCommandBuilder
    Private cbNationality As OleDbCommandBuilder
    Private cbFamilyStatus As OleDbCommandBuilder
    Private cbRelation As OleDbCommandBuilder
    Private cbTypeHoliday As OleDbCommandBuilder
    Private cbTypeTraining As OleDbCommandBuilder
    Private cbPost As OleDbCommandBuilder, cbDoc As OleDbCommandBuilder
    Private cbDocuments As OleDbCommandBuilder
    ''' <summary>
    ''' A SqlDataAdapter accepts only a SqlConnection, so this connection serves the daSQL… and
    ''' sdaSQL… adapters and cannot stand in for c.
    ''' </summary>
    Private cSQL As SqlConnection 'объявляем новое подключение 
    ''' <summary>
    ''' The SqlClient fields mirror the OleDb set name for name (da1 and daSQL1, cbService and
    ''' cbSQLService), so adding a table to one family means adding its counterpart to the other.
    ''' </summary>
    Private daSQL1, daSQL2, daSQL3, daSQL4, daSQLD, daSQLN, daSQL5 As SqlDataAdapter
    Private daSQL6, daSQL7, daSQL8 As SqlDataAdapter
    Private daSQLGrFirm As SqlDataAdapter
    Private daSQLGrDepot As SqlDataAdapter
    Private daSQLNat As SqlDataAdapter
    Private sdaSQLService, sdaSQLService1 As SqlDataAdapter
    Private daSQLF, daSQLH, daSQLT, daSQLW As SqlDataAdapter
    Private sdaSQLPlaceService, sdaSQLPlaceService1 As SqlDataAdapter
    Private daSQLEducation As SqlDataAdapter
    Private daSQLNationality As SqlDataAdapter
    Private daSQLFamilyStatus As SqlDataAdapter
    Private daSQLRelation As SqlDataAdapter
    Private daSQLTypeHoliday As SqlDataAdapter
    Private daSQLTypeTraining As SqlDataAdapter
    Private daSQLPost As SqlDataAdapter, daSQLDoc As SqlDataAdapter
    Private daSQLDocuments As SqlDataAdapter
    Private cmSQL1, cmSQL2, cmSQL3, cmSQL4, cmSQLD, cmSQLN, cmSQL5 As SqlCommandBuilder
    Private cmSQL6, cmSQL7, cmSQL8 As SqlCommandBuilder
    Private cmSQLGrFirm As SqlCommandBuilder
    Private cmSQLGrDepot As SqlCommandBuilder
    Private cmSQLNat As SqlCommandBuilder
    Private cbSQLService, cbSQLService1 As SqlCommandBuilder
    Private cmSQLF, cmSQLH, cmSQLT, cmSQLW As SqlCommandBuilder
    Private cbSQLPlaceService, cbSQLPlaceService1 As SqlCommandBuilder
    Private cbSQLEducation As SqlCommandBuilder
    Private cbSQLNationality As SqlCommandBuilder
    Private cbSQLFamilyStatus As SqlCommandBuilder
    Private cbSQLRelation As SqlCommandBuilder
    Private cbSQLTypeHoliday As SqlCommandBuilder
    Private cbSQLTypeTraining As SqlCommandBuilder
    Private cbSQLPost As SqlCommandBuilder, cbSQLDoc As SqlCommandBuilder
    Private cbSQLDocuments As SqlCommandBuilder

    ''' <summary>
    ''' The Dev group keeps its own adapters, builders, DataSet dsDev and rows, apart from ds and
    ''' dr…, so filling dsDev leaves ds untouched.
    ''' </summary>
    Private daDev As OleDbDataAdapter
    Private da1Dev As OleDbDataAdapter
    Private da2Dev As OleDbDataAdapter
    Private da3Dev As OleDbDataAdapter
    Private da4Dev As OleDbDataAdapter
    Private cmDev As OleDbCommandBuilder
    Private cm1Dev As OleDbCommandBuilder
    Private cm2Dev As OleDbCommandBuilder
    Private cm3Dev As OleDbCommandBuilder
    Private cm4Dev As OleDbCommandBuilder
    Private dsDev As DataSet
    Private drDev, dr1Dev, dr2Dev, dr3Dev As DataRow
    Private daSQLDev As SqlDataAdapter
    Private daSQL1Dev As SqlDataAdapter
    Private daSQL2Dev As SqlDataAdapter
    Private daSQL3Dev As SqlDataAdapter
    Private daSQL4Dev As SqlDataAdapter
    Private cmSQLDev As SqlCommandBuilder
    Private cmSQL1Dev As SqlCommandBuilder
    Private cmSQL2Dev As SqlCommandBuilder
    Private cmSQL3Dev As SqlCommandBuilder
    Private cmSQL4Dev As SqlCommandBuilder
    Private iml1Dev As ImageList
    Private iml2Dev As ImageList
    Private imlService As ImageList
    Private imlFamily As ImageList
    Private imlHoliday As ImageList
    Private imlTraining As ImageList
    Private imlWorkBook As ImageList
    Private imlPlaceService As ImageList
    Private imlDocuments As ImageList
    Private lColor As Color
    ''' <summary>
    ''' Arrays declared with empty parentheses are Nothing until ReDim or assignment gives them a
    ''' size, so indexing one earlier throws NullReferenceException.
    ''' </summary>
    Private ArrGlF1Dev() As Boolean
    Private mySelDev As TreeNode
    Private StrKodPlaceDev, StrKodPeopleDev, StrKodDepotDev, StrKodFirmDev, StrKodShopDev, StrKodSiteDev As String
    Private StrKodDeviceDev As String
    ''' <summary>
    ''' StrShowDatePlacingF is a DateTime despite its prefix and holds DateTime.MinValue until set,
    ''' while the EShow…F flags beside it all start False.
    ''' </summary>
    Private StrShowDatePlacingF As DateTime, StrShowFioPlacingF As String, StrShowKodPlacingF As String
    Private StrShowKodStateF As String, StrShowLiquidateF As String, StrShowKodLiquidateF As String, StrShowNoteF As String
    Private EShowDatePlacingF As Boolean, EShowFioPlacingF As Boolean, EShowKodPlacingF As Boolean
    Private EShowKodStateF As Boolean, EShowLiquidateF As Boolean, EShowKodLiquidateF As Boolean, EShowNoteF As Boolean
    Private MShowDev As Boolean
    Private SelDev As Module_main.MDev

    Private lsvD As ListView
    Private ds As DataSet 'объявляем DataSet
    Private dsGr As DataSet
    Private drGr As DataRow 'объявляем строку
    ''' <summary>
    ''' Each ImageList is Nothing until created, so assigning one to a TreeView or ListView before
    ''' that leaves the control without images.
    ''' </summary>
    Private iml, iml1, iml2, iml3, iml2P, iml3P As ImageList
    Private dr, dr1, dr2, dr3 As DataRow 'объявляем строку
    Private mySel, mySel2, mySel3, mySelView2, mySelView1 As TreeNode
    ''' <summary>
    ''' The same sizing rule as ArrGlF1Dev applies to every ArrGl… array here: each stays Nothing
    ''' until it is given a length.
    ''' </summary>
    Private ArrGlF1(), ArrGlF2(), ArrGlF3(), ArrGlF4(), ArrGlF5() As Boolean
    Private ArrGlF6(), ArrGlAddPlace(), ArrGlAddNet() As Boolean
    Private ArrGlAddPeople() As Boolean
    Private ArrGlPlaceServicePeople() As Boolean
    Private ArrGlPeopleServicePeople() As Boolean
    Private ArrGlDocuments() As Boolean
    Private ArrGlFamily() As Boolean
    Private ArrGlHoliday() As Boolean
    Private ArrGlTraining() As Boolean
    Private ArrGlWorkBook() As Boolean
    Private sdevp As String 'переменная для запоминания кода первого уровня отдела
    ''' <summary>
    ''' Being typed Object, any member call on sc is resolved at run time and compiles only with
    ''' Option Strict Off.
    ''' </summary>
    Private sc As Object
    Private arrDomain(), arrDomainP() As String
    Private arrNation(), arrEducation(), arrNationality(), arrFamilyStatus() As String
    Private arrRelation(), arrTypeHoliday(), arrTypeTraining(), arrPost() As String
    Private arrDocuments() As String
    Private EnablePeople, EnablePlace, EnableDepot, EnableDevice, EnableTree As Boolean
    Private SelNode As TreeNode
    ''' <summary>
    ''' Both counters start at 0.
    ''' </summary>
    Private maxPlace, maxPeople As Integer
    Private enable_ogr As Boolean
    Private s4, s5, s3, s4P As String
    Private FbMol, FbService As Boolean
    ''' <summary>
    ''' Two parallel sets of key strings, kFirm… and kFirm1…, are each Nothing until assigned.
    ''' </summary>
    Private kFirm, kShop, kSite, kPeople, kPlace, kDepot As String
    Private kFirm1, kShop1, kSite1, kPeople1, kPlace1, kDepot1 As String

    ''' <summary>
    ''' Components added to this container can be disposed together with the form, and the field
    ''' stays Nothing until a container is created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
