' Walks a fixed list of database tables, replaces null, blank or unconvertible values in every
' loaded row with defaults, saves each table back, and then recomputes the firm, shop and site
' codes of the devices. Button1_Click drives the run: it calls test_db once per table and
' key-field pair, advancing the progress bar pgr between groups, and then passes the device
' updates to tblCommand. test_db picks the OleDb or SqlClient provider by the shared TypeOfVersion
' setting ("0" or "1"), loads the whole table into a DataSet, cleans it column by column and hands
' it to update_table. The SQL dialect of every statement follows that same setting.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Public Class frmTest
    Inherits parent
    ''' <summary>
    ''' Designer setup must run first so that Button1 and pgr exist before init_comp or any handler
    ''' touches them.
    ''' </summary>
    Sub New()
        MyBase.New()
        'вызов метода для поддержки конструктора форм Windows
        InitializeComponent()
        init_comp()
    End Sub
#Region " Windows Form Designer generated code "
#End Region
    Private Sub init_comp()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only OK starts the check; Cancel leaves the form open and changes nothing in the
        ' database.
        If MsgBox("Выполнить проверку данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then

            'операция может занять некоторое время
            Cursor = Cursors.WaitCursor

            ' pgr moves in fixed steps after each group of tables, not after each table, going
            ' from 0 to 100 and back to 0 when the run ends.
            pgr.Value = 0
            ' Each call stands alone: any error inside test_db is swallowed there, so a broken or
            ' missing table does not stop the calls that follow it.
            test_db("tblDomain", "fldKodDomain")
            test_db("tblSprFirm", "fldKodFirm")
            test_db("tblSprShop", "fldKodShop")
            test_db("tblSite", "fldKodSite")
            test_db("tblSprPeople", "fldKodPeople")
            test_db("tblSprPlace", "fldKodPlace")
            pgr.Value = 10

            test_db("tblSprDepot", "fldKodDepot")
            test_db("tblSprSupplier", "fldKodSupplier")
            test_db("tblSprProgramms", "fldKodProgramm")
            test_db("tblSprCorp", "fldKodCorp")
            test_db("tblSprDop", "fldKodAdd")
            pgr.Value = 20

            test_db("tblSprType", "fldKodType")
            test_db("tblSprModel", "fldKodModel")

            test_db("tblTypeOutlay", "fldKodTypeOutlay")
            test_db("tblModelOutlay", "fldKodModelOutlay")
            test_db("tblArrivalOutlay", "fldKodArrivalOutlay")
            test_db("tblMotionOutlay", "fldKodMotion")
            pgr.Value = 30

            test_db("tblEdizm", "fldKodEdizm")
            test_db("tblDevice", "fldKodDevice")
            test_db("tblHistoryService", "fldKodHistory")
            test_db("tblHistoryMove", "fldKodMove")
            test_db("tblProgramms", "fldKodProg")
            test_db("tblSprPlacing", "fldKodPlacing")
            pgr.Value = 40

            test_db("tblSprService", "fldKodService")
            test_db("tblSprLiquidate", "fldKodLiquidate")
            test_db("tblSprDriver", "fldKodDriver")
            test_db("tblSprState", "fldKodState")
            test_db("tblSprMolPeople", "fldKodMol")
            test_db("tblSprServicePeople", "fldKodServicePeople")
            pgr.Value = 50

            test_db("tblPlanService", "fldKodPlanServicePeople")
            test_db("tblActiveUsers", "fldKodActiveUsers")
            test_db("tblAddNet", "fldKodAddNet")
            test_db("tblAddPeople", "fldKodAddPeople")
            test_db("tblAddPlace", "fldKodAddPlace")
            test_db("tblCfk", "fldKodCfk")
            pgr.Value = 60

            test_db("tblCfkEvent", "fldKodCfkE")
            test_db("tblDeviceMolPeople", "fldKodDeviceMolPeople")
            test_db("tblDeviceServicePeople", "fldKodDeviceServicePeople")
            test_db("tblEvent", "fldKodEvent")
            test_db("tblGrDepot", "fldKodGrDepot")
            test_db("tblGrFirm", "fldKodGrFirm")
            pgr.Value = 70

            test_db("tblGrMenu", "fldKodGrMenu")
            test_db("tblGrTables", "fldKodGrTables")
            test_db("tblGrUsers", "fldKodGr")
            test_db("tblHistoryServicePeople", "fldKodHistoryServicePeople")
            test_db("tblImportDevProg", "fldKodImportDevProg")
            pgr.Value = 80

            ' A key field name may repeat across tables (fldKodGr is also used for tblGrUsers);
            ' each call carries its own table and field pair, so the reuse does not mix tables.
            test_db("tblImportGr", "fldKodGr")
            test_db("tblImportMag", "fldKodImportMag")
            pgr.Value = 90

            test_db("tblMenu", "fldKodMenu")
            test_db("tblModel", "fldKodQModel")
            test_db("tblPlanServicePeople", "fldKodPlan")
            test_db("tblQuery", "fldKodQuery")
            test_db("tblUsersPeople", "fldKodUsersPeople")
            test_db("tblIP", "fldKodIP")
            test_db("tblSprNation", "fldKodNation")
            test_db("tblHoliday", "fldKodHoliday")
            test_db("tblTraining", "fldKodTraining")
            test_db("tblWorkBook", "fldKodWorkBook")
            test_db("tblFamily", "fldKodFamily")
            test_db("tblPeopleServicePeople", "fldKodPeopleServicePeople")
            test_db("tblPlaceServicePeople", "fldKodPlaceServicePeople")
            test_db("tblRecycleDevice", "fldKodDevice")
            pgr.Value = 95

            test_db("tblSprRelation", "fldKodRelation")
            test_db("tblSprNationality", "fldKodNationality")
            test_db("tblSprFamilyStatus", "fldKodFamilyStatus")
            test_db("tblSprTypeHoliday", "fldKodTypeHoliday")
            test_db("tblSprTypeTraining", "fldKodTypeTraining")
            test_db("tblSprPost", "fldKodPost")
            test_db("tblDocuments", "fldKodDocuments")
            test_db("tblSprEducation", "fldKodEducation")
            test_db("tblSprDocuments", "fldKodDocument")
            test_db("tblTypeProgram", "fldKodTypeProgram")
            test_db("tblLicense", "fldKodLicense")

            pgr.Value = 100

            'домен может отсутствовать
            tblCommand("update tblDevice set fldKodFirm='xxx', fldKodShop='xxx', fldKodSite='xxx' where fldKodDepot<>'xxx' ")
            'привязка домена к фирме, отделу и участку ведется по вспомогательному полю
            If TypeOfVersion = "0" Then
                ' Order matters: the reset to 'xxx' runs first for devices whose fldKodDepot is
                ' not 'xxx', then the place copy, then the person copy. A device with both a place
                ' and a person therefore ends up with the person's codes. For example, if place P1
                ' belongs to firm A and person K1 to firm B, fldKodFirm goes from 'xxx' to A and
                ' then to B. This branch uses the multi-table UPDATE list form for the OleDb
                ' provider.
                tblCommand("update tblDevice, tblSprPlace set tblDevice.fldKodFirm=tblSprPlace.fldKodFirm, tblDevice.fldKodShop=tblSprPlace.fldKodShop, tblDevice.fldKodSite=tblSprPlace.fldKodSite where tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and tblDevice.fldKodPlace<>'xxx' ")
            End If
            If TypeOfVersion = "1" Then
                ' The same copy in the UPDATE ... FROM form that SQL Server accepts; the join and
                ' the 'xxx' exclusion match the branch above.
                tblCommand("update tblDevice set tblDevice.fldKodFirm=tblSprPlace.fldKodFirm, tblDevice.fldKodShop=tblSprPlace.fldKodShop, tblDevice.fldKodSite=tblSprPlace.fldKodSite from tblDevice, tblSprPlace where tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and tblDevice.fldKodPlace<>'xxx' ")
            End If

            If TypeOfVersion = "0" Then
                ' Runs after the place copy so that a person's codes override a place's codes;
                ' devices whose fldKodPeople is 'xxx' keep what the place step gave them.
                tblCommand("update tblDevice, tblSprPeople set tblDevice.fldKodFirm=tblSprPeople.fldKodFirm, tblDevice.fldKodShop=tblSprPeople.fldKodShop, tblDevice.fldKodSite=tblSprPeople.fldKodSite where tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and tblDevice.fldKodPeople<>'xxx' ")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("update tblDevice set tblDevice.fldKodFirm=tblSprPeople.fldKodFirm, tblDevice.fldKodShop=tblSprPeople.fldKodShop, tblDevice.fldKodSite=tblSprPeople.fldKodSite from tblDevice, tblSprPeople where tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and tblDevice.fldKodPeople<>'xxx' ")
            End If

            'вернуть нормальное состояние для курсора мыши
            Cursor = Cursors.Default

            ' The cursor and the bar are restored before the final message, and the form then
            ' closes itself.
            pgr.Value = 0

            MsgBox("Проверка завершена.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Внимание ...")

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads every row of table t with select *, normalises values by column type, then calls
    ''' update_table with the DataSet, the adapter that filled it, t and the key field f. t is
    ''' concatenated into the SQL text, so it must be a bare table name. If TypeOfVersion is neither
    ''' "0" nor "1", no table is loaded, Tables.Item(0) throws into the outer Catch, and nothing is
    ''' saved.
    ''' </summary>
    Private Sub test_db(ByVal t As String, ByVal f As String)
        'пробуем присоединиться к базе данных
        'объект для подключения из dll
        'объект для подключения из Microsoft SQLServer
        Dim sConnection As OleDbConnection
        Dim relaAdapter As OleDbDataAdapter = Nothing
        Dim nCommandBuilder As OleDbCommandBuilder
        Dim sConnection1 As SqlConnection
        Dim restore1 As SqlDataAdapter = Nothing
        Dim coMADeleteTable As SqlCommandBuilder
        Dim sount As Double
        Dim ReadRow As System.Data.DataRow
        Dim ReadColumn As System.Data.DataColumn
        Dim StrDate As Date
        Dim ReadOnlyBool As Boolean
        Dim TypeOfField As String
        Dim dsDataSet As New DataSet()

        Try
        If TypeOfVersion = "0" Then
            sConnection = New OleDbConnection(S_Con)
            relaAdapter = New OleDbDataAdapter("select * from " & t & " ", sConnection)
            ' Binding the command builder to the adapter lets insert, update and delete commands
            ' be generated from the select when the adapter later saves changes; that generation
            ' needs a primary key or unique column in the result.
            nCommandBuilder = New OleDbCommandBuilder(relaAdapter)

            'заполняем объект DataSet данными
            relaAdapter.Fill(dsDataSet)
        End If

        If TypeOfVersion = "1" Then
            sConnection1 = New SqlConnection(S_Con1)
            restore1 = New SqlDataAdapter("select * from " & t & " ", sConnection1)
            coMADeleteTable = New SqlCommandBuilder(restore1)

            ' Here the table is named t, while the OleDb Fill keeps the default name "Table"; the
            ' loop reads Tables.Item(0), so either name works.
            restore1.Fill(dsDataSet, t)
        End If

        ' Any error, from the fill above to saving, is swallowed, so that table keeps its old data and the
        ' check moves on to the next table.
            'получаем из таблицы строчки
            'получаем текущую строку
            'получаем из таблицы колонки
            'получаем текущий столбец
            'отлавливаем ошибки
            For Each ReadRow In dsDataSet.Tables.Item(0).Rows
                ' A failure while writing a replacement value, such as into a read-only column,
                ' escapes the inner Catch and lands here, so the rest of that row's columns are
                ' skipped but later rows are still processed.
                Try
                    For Each ReadColumn In dsDataSet.Tables.Item(0).Columns
                        TypeOfField = ReadColumn.DataType.ToString
                        ' Only the text after the first dot of the .NET type name is matched, so
                        ' System.String gives String and System.DateTime gives DateTime. Types
                        ' with no case here, such as Int32 or Decimal, pass through unchanged.
                        Select Case TypeOfField.Substring(TypeOfField.IndexOf(".") + 1)

                            'проверка поля на тип - строка и пустое значение
                            'отлавливаем ошибки
                            'объявляем перемнную обмена
                            Case "String"
                                Try
                                    Dim [cStr] As String
                                    ' CStr throws on DBNull, so null strings reach the Catch. Both
                                    ' null and whitespace-only values become EmptyString; for
                                    ' example, "   " trims to "" and is replaced.
                                    [cStr] = CStr(ReadRow.Item(ReadColumn))
                                    If [cStr].Trim = "" Then ReadRow.Item(ReadColumn) = EmptyString
                                Catch ex As Exception
                                    ReadRow.Item(ReadColumn) = EmptyString
                                End Try

                            'проверка поля на тип - дата и пустое значение
                            'отлавливаем ошибки
                            Case "DateTime"
                                Try
                                    ' The converted value is discarded because the conversion only
                                    ' serves as a test; a null or unconvertible date is replaced
                                    ' with today's date.
                                    StrDate = CDate(ReadRow.Item(ReadColumn))
                                Catch ex As Exception
                                    ReadRow.Item(ReadColumn) = Today
                                End Try
                            Case "Double"
                                Try
                                    ' The same test pattern: any value that CDbl cannot convert,
                                    ' including DBNull, becomes 0.
                                    sount = CDbl(ReadRow.Item(ReadColumn))
                                Catch ex As Exception
                                    ReadRow.Item(ReadColumn) = 0
                                End Try

                            Case "Boolean"
                                Try
                                    ' DBNull or any value that CBool cannot convert becomes False.
                                    ReadOnlyBool = CBool(ReadRow.Item(ReadColumn))
                                Catch ex As Exception
                                    ReadRow.Item(ReadColumn) = False
                                End Try

                        End Select

                    Next ReadColumn
                Catch err As Exception

                End Try

            Next ReadRow

            ' The adapter passed is the one that filled dsDataSet for the active provider, so its
            ' command builder matches the loaded table.
            If TypeOfVersion = "0" Then
                update_table(dsDataSet, relaAdapter, t, f)
            End If
            If TypeOfVersion = "1" Then
                update_table(dsDataSet, restore1, t, f)
            End If
        Catch err As Exception

        End Try
    End Sub

End Class
