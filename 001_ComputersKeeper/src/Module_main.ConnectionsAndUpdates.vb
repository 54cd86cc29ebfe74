' Builds connection strings for a Jet database file and for SQL Server, turns a pair of dates into
' a Russian report-period caption, and checks text-box input as dates or integers, showing a
' Russian or English message by Lang. The update_table overloads push DataSet changes through an
' OleDb or SqlClient adapter; on a concurrency conflict they reload the row by its key, lay the
' user's edits back on top, and call themselves again. They share module state: the OleDb overload
' opens S_Con, which set_Con fills, and all of them overwrite Cur_Row. set_Change stamps who
' changed a row and when, and writes an audit entry through SetMagazine, so it must run while the
' row is still Added or Modified, before Update accepts it.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Partial Module Module_main
#Region " Работа с базой данных"
    'Строка подключения

#End Region
#Region "Копирование информации"

#End Region

#Region "Настройка базы данных"

    Public Sub set_Con()
    ' The file path is Cur_Dir and name_Data joined with "/", and pass is placed in the Password
    ' key; the result is stored in S_Con rather than returned.
    S_Con = "Provider=Microsoft.Jet.OLEDB.4.0;Password='" + pass + "';User ID=Admin;Data Source=" + Cur_Dir + "/" + name_Data + ";Mode=Share Deny None;Extended Properties='';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password='';Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
    End Sub
    '20050518
    Public Function set_Con1(ByVal NameSql As String, ByVal User As String, ByVal Pass As String, ByVal DataBase As String) As String
        ' User id and password are added only when they are not blank after Trim; all parts are
        ' trimmed. Example: ("srv ", " ", "x", "db") gives "data source=srv;initial
        ' catalog=db;integrated security=SSPI;persist security info=False;packet
        ' size=4096;password=x;".
        Dim S_Con2 As String = ""
        S_Con2 = S_Con2 + "data source=" + NameSql.Trim + ";initial catalog="
        S_Con2 = S_Con2 + DataBase.Trim + ";integrated security=SSPI;persist security info=False;packet size=4096;"
        If User.Trim.Length > 0 Then S_Con2 = S_Con2 + "user id=" + User.Trim + ";"
        If Pass.Trim.Length > 0 Then S_Con2 = S_Con2 + "password=" + Pass.Trim + ";"
        Return S_Con2
    End Function
    '20050518
    Public Function set_ConSQL(ByVal NameSql As String, ByVal User As String, ByVal Pass As String, ByVal DataBase As String) As String
        ' Builds the same string as set_Con1 for the same arguments.
        Dim S_Con2 As String = ""
        S_Con2 = S_Con2 + "data source=" + NameSql.Trim + ";initial catalog="
        S_Con2 = S_Con2 + DataBase.Trim + ";integrated security=SSPI;persist security info=False;packet size=4096;"
        If User.Trim.Length > 0 Then S_Con2 = S_Con2 + "user id=" + User.Trim + ";"
        If Pass.Trim.Length > 0 Then S_Con2 = S_Con2 + "password=" + Pass.Trim + ";"
        Return S_Con2
    End Function

    ''' <summary>
    ''' Picks a caption by case. Dates in different months or years give a "from–to" range. A span
    ''' from the 1st to the last day of one month gives the month name. Other spans within one month
    ''' give a range, and d2 on or before d1 gives the single date d2.
    ''' </summary>
    Public Function zag_repo(ByVal d1 As Date, ByVal d2 As Date) As String

#Region "Определение заголовка отчета"
        ' Both months and years are compared, so dates in the same month of different years take
        ' this branch.
        If Month(d1) <> Month(d2) Or Year(d1) <> Year(d2) Then
            Return " c " + Format(d1, "dd/MM/yyyy") + " г. по " + Format(d2, "dd/MM/yyyy") + " г."
        ElseIf d1.Day = 1 And mm_m(Month(d1), Year(d1)) = d2.Day Then
            Dim str_m As String = name_mes(Month(d1))
            Return " за " + str_m + " " + Str(Year(d1)) + " г."
        ElseIf d2.Date > d1.Date Then
            Return " c " + Format(d1, "dd/MM/yyyy") + " г. по " + Format(d2, "dd/MM/yyyy") + " г."
        Else
            Return " за " + Format(d2, "dd/MM/yyyy") + " г."
        End If
#End Region

    End Function
    ''' <summary>
    ''' Finds the month's last day as the day before the 1st of the next month. December (mex = 12)
    ''' rolls over to January of yeax + 1. The text "01.m.y" is turned into a Date by the implicit
    ''' conversion that Option Strict Off allows, so the current culture must read that day-first,
    ''' dot-separated form.
    ''' </summary>
    Private Function mm_m(ByVal mex As Integer, ByVal yeax As Integer) As Integer

        '================================================================
        '*
        '*  ПЕРВЫЙ ДОБАВЛЯЕТСЯ МЕСЯЦ
        '*
        '================================================================
        Dim m As Integer = IIf(mex < 12, mex + 1, 1)

        '================================================================
        '*
        '*  ВТОРОЙ ДОБАВЛЯЕТСЯ ГОД
        '*
        '================================================================
        Dim y As Integer = IIf(mex < 12, yeax, yeax + 1)

        '================================================================
        '*
        '*  ТРЕТИЙ СОЗДАЕМ ПЕРЕМЕННУЮ ТИПА ДАТА 
        '*  И ВОЗРАЖАЕМ УМЕНЬШЕНИЕ ПЕРЕМЕННОЙ НА 1 ДЕНЬ 
        '*
        '================================================================
        Dim d_name As Date = "01." + Format(m, "##") + "." + Format(y, "####")
        d_name = d_name.AddDays(-1)

        Return d_name.Day
    End Function

    ''' <summary>
    ''' m must be 1 to 12; any other value throws an index error.
    ''' </summary>
    Private Function name_mes(ByVal m As Integer) As String
        Dim d_name() As String = New String() {"январь", "февраль", "март", _
    "апрель", "май", "июнь", "июль", "август", "сентябрь", "октябрь", "ноябрь", _
    "декабрь"}
        Return d_name(m - 1)
    End Function
#End Region

#Region "Стандартные объявления и процедуры проверки типов данных"
    ''' <summary>
    ''' Blank text counts as valid. Any other text must convert to Date under the current culture.
    ''' On failure it shows the message for Lang "1" or "2" (none for other values), undoes the last
    ''' edit, refocuses the box and returns False.
    ''' </summary>
    Function test_datetxt(ByRef txt As TextBox) As Boolean
        'Универсальная проверка вводимых дат в textBox
        If Trim(txt.Text) = "" Then
            Return True
        End If
        Try
            Dim a As Date = txt.Text
            Return True

        Catch ex As Exception
            If Lang = "1" Then MsgBox("Введите дату в формате дд/мм/гггг.", MsgBoxStyle.Exclamation, "Ошибка, неправильная дата ...")
            If Lang = "2" Then MsgBox("Enter date in a format " + Today.ToShortDateString, MsgBoxStyle.Exclamation, "Mistake, wrong date...")
            txt.Undo()
            txt.Focus()
            Return False
        Finally
        End Try
    End Function

    Function test_datetxt1(ByRef txt As TextBox) As Boolean
        'Универсальная проверка вводимых дат в textBox
        If Trim(txt.Text) = EmptyString Or Trim(txt.Text) = "" Then
            Return True
        End If
        Try
            Dim a As Date = txt.Text
            Return True

        Catch ex As Exception
            If Lang = "1" Then MsgBox("Введите дату в формате дд/мм/гггг.", MsgBoxStyle.Exclamation, "Ошибка, неправильная дата ...")
            If Lang = "2" Then MsgBox("Enter date in a format " + Today.ToShortDateString, MsgBoxStyle.Exclamation, "Mistake, wrong date...")
            txt.Undo()
            txt.Focus()
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Has no blank exemption, so an empty box fails conversion and gets the message and undo.
    ''' </summary>
    Function test_date(ByRef txt As TextBox) As Boolean
        'Универсальная проверка вводимых дат в textBox
        Try
            Dim a As Date = txt.Text
            Return True

        Catch ex As Exception
            If Lang = "1" Then MsgBox("Введите дату в формате дд/мм/гггг.", MsgBoxStyle.Exclamation, "Ошибка, неправильная дата ...")
            If Lang = "2" Then MsgBox("Enter date in a format " + Today.ToShortDateString, MsgBoxStyle.Exclamation, "Mistake, wrong date...")
            txt.Undo()
            txt.Focus()
            Return False
        Finally
        End Try
    End Function


    ''' <summary>
    ''' Silent form of the date check for plain strings: no message and no undo.
    ''' </summary>
    Function test_date_str(ByRef str As String) As Boolean
        Try
            Dim a As Date = str
            Return True

        Catch ex As Exception
            Return False
        Finally
        End Try

    End Function

    ''' <summary>
    ''' Uses the VB string-to-Integer conversion, so text with a fraction is rounded rather than
    ''' rejected. On failure it uses undo_txt rather than txt.Undo.
    ''' </summary>
    Function test_int(ByRef txt As TextBox) As Boolean
        Dim a As Integer
        Try
            a = txt.Text
            Return True

        Catch ex As Exception
            If Lang = "1" Then MsgBox("Введите число в формате 999,99", MsgBoxStyle.Exclamation, "Ошибка, неправильное число ...")
            If Lang = "2" Then MsgBox("Enter number in a format 999,99", MsgBoxStyle.Exclamation, "Mistake, wrong number...")
            undo_txt(txt)
            txt.Focus()
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Puts back the text before the last edit, as TextBox.Undo does on Windows. Mono undoes text typed
    ''' over a selection in steps, the first leaving the box empty, so it undoes on while the box is empty.
    ''' </summary>
    Sub undo_txt(ByVal txt As TextBox)
        ' Undoes at least once; it stops as soon as the box holds text or there is nothing left to
        ' undo, so an empty box with no history ends after one call.
        Do
            txt.Undo()
        Loop While txt.Text = "" And txt.CanUndo
    End Sub

    ''' <summary>
    ''' Silent integer check for strings, with the same conversion rules as test_int.
    ''' </summary>
    Function test_int_str(ByRef str As String) As Boolean
        Dim a As Integer
        Try
            a = str
            Return True

        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function
#End Region

#Region "Стандартные процедуры конца работы приложения"
    ''' <summary>
    ''' End stops the process at once, without raising form closing events.
    ''' </summary>
    Sub end_job()
        End
    End Sub
#End Region

#Region "Универсальная процедура записи во внешнюю таблицу"
    ''' <summary>
    ''' Updates every table in ds. When a concurrency conflict is raised, nameTable must have a
    ''' primary key so Rows.Find can locate the row by its itm value. Each pass settles one
    ''' conflicting row and then retries the whole Update, so it recurses until an Update goes
    ''' through.
    ''' </summary>
    Sub update_table(ByRef ds As DataSet, ByRef sda As OleDbDataAdapter, ByVal nameTable As String, ByVal itm As String)

        Try
            sda.Update(ds)
        Catch ex As DBConcurrencyException
            Dim dr As DataRow

            dr = ds.Tables(nameTable).NewRow
            Dim row_isdeleted As Boolean = (ex.Row.RowState = DataRowState.Deleted)
            ' A deleted row is restored to its original values first, so that Find can see it and
            ' its key can be read.
            If row_isdeleted Then ex.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(ex.Row.Item(itm))

            ' dr is a scratch row that is never added to the table; it keeps the user's writable
            ' values while Cur_Row is overwritten.
            For Each rCol As DataColumn In Cur_Row.Table.Columns
                If Not rCol.ReadOnly Then dr(rCol.ColumnName) = Cur_Row(rCol.ColumnName)
            Next

            Dim oledbcon As New OleDbConnection(S_Con)
            Dim oleDbCmd As OleDbCommand
            Dim str As String = ""
            str = "Select * from " + nameTable + " Where " + itm + "=?"
            oleDbCmd = New OleDbCommand(str, oledbcon)
            oleDbCmd.Parameters.AddWithValue("?", Cur_Row(itm))
            oledbcon.Open()
            Dim record_isselected As Boolean = False
            ' ExecuteScalar returns Nothing only when no row matches the key. The connection is
            ' then reopened so the reader can run the same command.
            If oleDbCmd.ExecuteScalar Is Nothing Then
                record_isselected = False
            Else
                record_isselected = True
            End If
            oledbcon.Close()
            oledbcon.Open()

            Dim oleDbReader As OleDbDataReader = oleDbCmd.ExecuteReader

            If Not record_isselected = False Then
                oleDbReader.Read()
                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    ' Loads the current database values and accepts them as the row's original
                    ' version. This lets the next Update's original-value check match the stored
                    ' record.
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = oleDbReader(rCol.ColumnName)
                Next
                Cur_Row.AcceptChanges()
                oleDbReader.Close()
                oledbcon.Close()
                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    ' Puts the user's values back so the row is Modified again. A row that was
                    ' being deleted is deleted again.
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = dr(rCol.ColumnName)
                Next
                If row_isdeleted Then Cur_Row.Delete()
            Else
                oleDbReader.Close()
                oledbcon.Close()
                ' The record no longer exists in the database, so the local row is dropped. Delete
                ' followed by AcceptChanges removes it without sending anything, and any local
                ' edit to it is lost.
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If

            update_table(ds, sda, nameTable, itm)
        End Try

    End Sub

    Sub update_table(ByRef ds As DataSet, ByRef sda As SqlClient.SqlDataAdapter, ByVal nameTable As String, ByVal itm As String)

        Try
            sda.Update(ds, nameTable)
        Catch ex As DBConcurrencyException
            Dim dr As DataRow

            dr = ds.Tables(nameTable).NewRow
            Dim row_isdeleted As Boolean = (ex.Row.RowState = DataRowState.Deleted)
            If row_isdeleted Then ex.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(ex.Row.Item(itm))

            For Each rCol As DataColumn In Cur_Row.Table.Columns
                If Not rCol.ReadOnly Then dr(rCol.ColumnName) = Cur_Row(rCol.ColumnName)
            Next

            Dim oledbcon As New Data.SqlClient.SqlConnection(S_Con1)
            Dim oleDbCmd As SqlCommand
            Dim str As String = ""
            str = "Select * from " + nameTable + " Where " + itm + "=@key"
            oleDbCmd = New SqlCommand(str, oledbcon)
            oleDbCmd.Parameters.AddWithValue("@key", Cur_Row(itm))
            oledbcon.Open()
            Dim record_isselected As Boolean = False
            If oleDbCmd.ExecuteScalar Is Nothing Then
                record_isselected = False
            Else
                record_isselected = True
            End If
            oledbcon.Close()
            oledbcon.Open()

            Dim oleDbReader As SqlDataReader = oleDbCmd.ExecuteReader

            If Not record_isselected = False Then
                oleDbReader.Read()


                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = oleDbReader(rCol.ColumnName)
                Next

                Cur_Row.AcceptChanges()
                oleDbReader.Close()
                oledbcon.Close()

                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = dr(rCol.ColumnName)
                Next
                If row_isdeleted Then Cur_Row.Delete()

            Else
                oleDbReader.Close()
                oledbcon.Close()
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If

            update_table(ds, sda, nameTable, itm)
        End Try

    End Sub

    ''' <summary>
    ''' nT chooses between updating only nameTable (True) and the whole DataSet (False). The retry
    ''' calls the four-argument overload, so every retry updates only nameTable.
    ''' </summary>
    Sub update_table(ByRef ds As DataSet, ByRef sda As SqlClient.SqlDataAdapter, ByVal nameTable As String, ByVal itm As String, ByVal nT As Boolean)

        Try
            If nT Then
                sda.Update(ds, nameTable)
            Else
                sda.Update(ds)
            End If

        Catch ex As DBConcurrencyException
            Dim dr As DataRow

            dr = ds.Tables(nameTable).NewRow
            Dim row_isdeleted As Boolean = (ex.Row.RowState = DataRowState.Deleted)
            If row_isdeleted Then ex.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(ex.Row.Item(itm))

            For Each rCol As DataColumn In Cur_Row.Table.Columns
                If Not rCol.ReadOnly Then dr(rCol.ColumnName) = Cur_Row(rCol.ColumnName)
            Next

            Dim oledbcon As New Data.SqlClient.SqlConnection(S_Con1)
            Dim oleDbCmd As SqlCommand
            Dim str As String = ""
            str = "Select * from " + nameTable + " Where " + itm + "=@key"
            oleDbCmd = New SqlCommand(str, oledbcon)
            oleDbCmd.Parameters.AddWithValue("@key", Cur_Row(itm))
            oledbcon.Open()
            Dim record_isselected As Boolean = False
            If oleDbCmd.ExecuteScalar Is Nothing Then
                record_isselected = False
            Else
                record_isselected = True
            End If
            oledbcon.Close()
            oledbcon.Open()

            Dim oleDbReader As SqlDataReader = oleDbCmd.ExecuteReader

            If Not record_isselected = False Then
                oleDbReader.Read()


                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = oleDbReader(rCol.ColumnName)
                Next

                Cur_Row.AcceptChanges()
                oleDbReader.Close()
                oledbcon.Close()

                For Each rCol As DataColumn In Cur_Row.Table.Columns
                    If Not rCol.ReadOnly Then Cur_Row(rCol.ColumnName) = dr(rCol.ColumnName)
                Next
                If row_isdeleted Then Cur_Row.Delete()

            Else
                oleDbReader.Close()
                oledbcon.Close()
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If

            update_table(ds, sda, nameTable, itm)
        End Try

    End Sub


#End Region

#Region " Поля регистрации пользователя"
    ''' <summary>
    ''' With setUs = 1 it fills fldOperator and fldUser, each cut to 29 characters, and fldChange
    ''' with Now as text. Any error from those writes, such as a missing column, is ignored.
    ''' </summary>
    Sub set_Change(ByRef dr As DataRow, ByVal nt As String, ByVal setUs As Integer)
        Try
            If setUs = 1 Then
                If user_fio.Length > 29 Then
                    dr.Item("fldOperator") = user_fio.Substring(0, 29)
                Else
                    dr.Item("fldOperator") = user_fio
                End If
                dr.Item("fldChange") = Now.ToString
                If UsName.Length > 29 Then
                    dr.Item("fldUser") = UsName.Substring(0, 29)
                Else
                    dr.Item("fldUser") = UsName
                End If
            End If

        Catch ex As Exception

        End Try

        Try

        Catch ex As Exception

        End Try

        ' Rows of tblMagazine are not audited themselves. Deleted or unchanged rows produce no
        ' entry.
        If Not nt = "tblMagazine" Then
            'Insert add operation in magazine
            Dim i, j, ii As Integer
            Dim S As String = ""
            Dim hh As Boolean = False
            If dr.RowState = DataRowState.Added Then
                If BAdd Then
                    i = 0 : j = 0 : S = ""
                    ' Arr_TableInfo is read in groups of three rows, stopping at a row whose
                    ' column 0 is empty. Row i holds the table name and then its column names; row
                    ' i + 1 holds the caption given to SetMagazine and then a label for each
                    ' column.
                    While Not Arr_TableInfo(i, 0) = ""
                        If Arr_TableInfo(i, 0) = nt Then
                            If BAddF Then
                                For Each rCol As DataColumn In dr.Table.Columns
                                    j = 1
                                    While Not Arr_TableInfo(i, j) = ""
                                        If rCol.ColumnName.ToString = Arr_TableInfo(i, j) Then
                                            ' Builds "label=value" pairs, joined by ", ", for the
                                            ' listed columns present in the row. SetMagazine is
                                            ' called even when S stays empty.
                                            S = S + IIf(Not S = "", ", ", "") + Arr_TableInfo(i + 1, j) + "=" + dr(Arr_TableInfo(i, j)).ToString
                                            Exit While
                                        End If
                                        j += 1
                                    End While
                                Next
                            End If
                            SetMagazine(SAdd, Arr_TableInfo(i + 1, 0), S)
                        End If

                        i += 3
                    End While
                End If

            End If

            If dr.RowState = DataRowState.Modified Then
                If BMod Then
                    i = 0 : j = 0 : ii = 0 : S = ""
                    While Not Arr_TableInfo(i, 0) = ""
                        If Arr_TableInfo(i, 0) = nt Then
                            If BModF Then
                                For j = 0 To dr.ItemArray.Length - 1
                                    If Not (dr.Table.Columns(j).ColumnName.ToString = "fldChange" Or dr.Table.Columns(j).ColumnName.ToString = "fldOperator" Or dr.Table.Columns(j).ColumnName.ToString = "fldUser") Then
                                        ' Changes are found by comparing the Current and Original
                                        ' values as text, skipping the three stamp fields.
                                        ' Example: fldName goes from "A" to "B", with
                                        ' Arr_TableInfo(i, 1) = "fldName" and Arr_TableInfo(i + 1,
                                        ' 1) = "Name", giving S = "Name:A==>B".
                                        If (dr.Item(j, DataRowVersion.Current).ToString <> dr.Item(j, DataRowVersion.Original).ToString) Then
                                            hh = True
                                            ii = 1
                                            While Not Arr_TableInfo(i, ii) = ""
                                                If dr.Table.Columns(j).ColumnName.ToString = Arr_TableInfo(i, ii) Then
                                                    S = S + IIf(Not S = "", ", ", "") + Arr_TableInfo(i + 1, ii) + ":" + dr(j, DataRowVersion.Original).ToString + "==>" + dr(j, DataRowVersion.Current).ToString
                                                    Exit While
                                                End If
                                                ii += 1
                                            End While
                                        End If
                                    End If
                                Next
                            End If
                            ' hh turns True on a change in any column, even one not listed. Such a
                            ' change still writes an entry, but its text may be empty.
                            If hh Then
                                SetMagazine(SMod, Arr_TableInfo(i + 1, 0), S)
                            End If
                        End If

                        i += 3
                    End While
                End If

            End If

        End If
    End Sub
#End Region

End Module
