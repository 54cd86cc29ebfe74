' Saves DataSet changes through OLE DB or SQL Server adapters and keeps retrying until the save
' succeeds or an error is shown. A concurrency conflict is handled by reloading the conflicting
' row from the database and reapplying the local edits. A key clash is handled by filling the key
' column with a temporary value. add_tmp, add_tmpint, the add_Row variants and
' test_key/test_keySQL share that temporary-key filling for rows added locally or checked against
' the database, while open_file stores the database folder and reg decodes a delimited
' registration string through tran and seek. The methods share module-level state such as Cur_Row,
' S_Con, S_Con1, the error texts and the counts set by reg.
Imports System.IO
Imports System.Xml
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Module Module_main

    'Переменные для хранения имени директории и общие переменные для работы с реестром
    'Для мультиязычного интерфейса
    'Количество мест в сети для которого действительна настройка программы
    'Количество работников для которого действительна настройка программы
    'Переменные для мультиьзер режима(одновременная работа сотрудников
    'пользующих локальной(или общей) базой данных)
    'переменные для определения типа СУБД, с которой соедуняется
    'программа(Jet,Jet+Pass,MSSQLServer), и ее строки подключения

    Public Sub update_table(ByRef ds As DataSet, ByRef sda As OleDbDataAdapter, ByVal nameTable As String, ByVal itm As String, ByRef r As DataRow, Optional ByVal t As Boolean = False, Optional ByVal setUs As Integer = 1)
        ' set_Change stamps r before every attempt, including retries. t chooses between updating
        ' the whole DataSet (False) and only nameTable (True). Every recovery path ends by calling
        ' update_table again with the same arguments, so the method loops until Update succeeds or
        ' an error is shown.
        Try
            set_Change(r, nameTable, setUs)
            If t = False Then
                sda.Update(ds)
            Else
                sda.Update(ds, nameTable)
            End If
        Catch exp As DBConcurrencyException
            ' t_row is a detached scratch row of the same table that holds a copy of the local,
            ' unsaved values of the conflicting row while the row is refreshed from the database.
            Dim t_row As DataRow = ds.Tables(nameTable).NewRow
            ' Rows.Find needs a primary key on the table, so itm has to be that key column.
            ' A row deleted locally is restored for the merge and deleted again before the retry.
            Dim wasDeleted As Boolean = (exp.Row.RowState = DataRowState.Deleted)
            If wasDeleted Then exp.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(exp.Row.Item(itm))
            ' Only writable columns are copied, because the same columns are later written back
            ' into Cur_Row, and assigning a read-only column of a row inside a table throws.
            For Each cl As DataColumn In Cur_Row.Table.Columns
                If Not cl.ReadOnly Then
                    t_row.Item(cl.ColumnName) = Cur_Row.Item(cl.ColumnName)
                End If
            Next
            Dim Con As New OleDbConnection(S_Con)
            Dim sql As String = ""
            Dim keyParam As Boolean = False
            ' A text key is passed as a parameter; any other key type is written into the SQL with
            ' Str, which puts a leading space before non-negative numbers, so key 15 gives "...
            ' Where id= 15 ".
            If Cur_Row(itm).GetType.ToString.ToUpper = "SYSTEM.STRING" Then
                sql = "Select * from " + nameTable + " Where " + itm + "=?"
                keyParam = True
            Else
                sql = "Select * from " + nameTable + " Where " + itm + "=" + Str(Cur_Row.Item(itm)) + " "
            End If
            Dim Com1 As New OleDbCommand(sql, Con)
            If keyParam Then
                Com1.Parameters.AddWithValue("?", Cur_Row.Item(itm))
            End If
            Con.Open()
            Dim sext As Boolean = False
            ' ExecuteScalar returns Nothing when the query yields no row, so sext tells whether
            ' the conflicting row still exists in the database.
            If Not Com1.ExecuteScalar Is Nothing Then
                sext = True
            Else
                sext = False
            End If
            Con.Close()
            Con.Open()
            Dim dr As OleDbDataReader = Com1.ExecuteReader
            ' The database values become the row's original version through AcceptChanges, then
            ' the saved local values are reapplied, so the row is Modified against the current
            ' database state and the retried Update can pass the concurrency check.
            If sext = True Then
                dr.Read()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = dr.Item(cl.ColumnName)
                    End If
                Next
                Cur_Row.AcceptChanges()
                dr.Close()
                Con.Close()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = t_row.Item(cl.ColumnName)
                    End If
                Next
            Else
                ' When the row is gone from the database, Delete followed by AcceptChanges removes
                ' it from the table entirely, so the retry no longer sends it.
                dr.Close()
                Con.Close()
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If
            If wasDeleted And sext Then Cur_Row.Delete()
            ' The retry runs set_Change on r again before the next Update.
            update_table(ds, sda, nameTable, itm, r, t, setUs)
        Catch exp As System.Data.OleDb.OleDbException
            Dim a As Integer
            a = exp.ErrorCode
            Select Case a
                ' On this error code the key of r is replaced by a temporary value and the save is
                ' retried, when that key is already taken in the database.
                Case -2147467259
                    ' Without a taken key the error is only shown in a message box and the caller
                    ' gets no sign that the save failed.
                    If key_taken(nameTable, itm, r) Then
                        add_tmp(r, itm)
                        update_table(ds, sda, nameTable, itm, r, t, setUs)
                    Else
                        ' The message is the exception text, a line break and s_err3, titled
                        ' s_err4.
                        MsgBox(exp.Message + Chr(13) + s_err3, MsgBoxStyle.Exclamation, s_err4)
                    End If
                Case Else
                    MsgBox(exp.Message + Chr(13) + s_err3, MsgBoxStyle.Exclamation, s_err4)
            End Select
        End Try
    End Sub

    Private Function key_taken(ByVal nameTable As String, ByVal itm As String, ByVal r As DataRow) As Boolean
        ' No query is needed when the row is being deleted or its key equals the original version,
        ' because then no new key value is written; for example, a Modified row whose key stays 7
        ' returns False at once.
        If r.RowState = DataRowState.Deleted OrElse (r.RowState = DataRowState.Modified AndAlso Object.Equals(r.Item(itm), r.Item(itm, DataRowVersion.Original))) Then Return False
        Using Con As New OleDbConnection(S_Con)
            ' Count(*) returns the number of stored rows with the same key value, so any value
            ' above zero means the key is taken.
            Dim Com1 As New OleDbCommand("Select Count(*) from " + nameTable + " Where " + itm + "=?", Con)
            Com1.Parameters.AddWithValue("?", r.Item(itm))
            Con.Open()
            Return CInt(Com1.ExecuteScalar) > 0
        End Using
    End Function

    Public Sub update_table(ByRef ds As DataSet, ByRef sda As SqlDataAdapter, ByVal nameTable As String, ByVal itm As String, ByRef r As DataRow, Optional ByVal setUs As Integer = 1)
        ' This overload always updates only nameTable and uses S_Con1 for the refresh query, with
        ' the same conflict recovery as the OLE DB overload.
        Try
            set_Change(r, nameTable, setUs)
            sda.Update(ds, nameTable)
        Catch exp As DBConcurrencyException
            Dim t_row As DataRow = ds.Tables(nameTable).NewRow
            Dim wasDeleted As Boolean = (exp.Row.RowState = DataRowState.Deleted)
            If wasDeleted Then exp.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(exp.Row.Item(itm))
            For Each cl As DataColumn In Cur_Row.Table.Columns
                If Not cl.ReadOnly Then
                    t_row.Item(cl.ColumnName) = Cur_Row.Item(cl.ColumnName)
                End If
            Next
            Dim Con As New SqlConnection(S_Con1)
            Dim sql As String = ""
            Dim keyParam As Boolean = False
            If Cur_Row(itm).GetType.ToString.ToUpper = "SYSTEM.STRING" Then
                sql = "Select * from " + nameTable + " Where " + itm + "=@key"
                keyParam = True
            Else
                sql = "Select * from " + nameTable + " Where " + itm + "=" + Str(Cur_Row.Item(itm)) + " "
            End If
            Dim Com1 As New SqlCommand(sql, Con)
            If keyParam Then
                Com1.Parameters.AddWithValue("@key", Cur_Row.Item(itm))
            End If
            Con.Open()
            Dim sext As Boolean = False
            If Not Com1.ExecuteScalar Is Nothing Then
                sext = True
            Else
                sext = False
            End If
            Con.Close()
            Con.Open()
            Dim dr As SqlDataReader = Com1.ExecuteReader
            If sext = True Then
                dr.Read()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = dr.Item(cl.ColumnName)
                    End If
                Next
                Cur_Row.AcceptChanges()
                dr.Close()
                Con.Close()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = t_row.Item(cl.ColumnName)
                    End If
                Next
            Else
                dr.Close()
                Con.Close()
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If
            If wasDeleted And sext Then Cur_Row.Delete()
            update_table(ds, sda, nameTable, itm, r, setUs)
        Catch exp As SqlException
            Dim a As Integer
            a = exp.Number
            Select Case a
                Case 2627
                    ' Unlike the OLE DB overload, the database is not asked whether the key is
                    ' taken; the temporary value is text for a string key and a random integer
                    ' otherwise.
                    If r.Item(itm).GetType.ToString.ToUpper = "SYSTEM.STRING" Then
                        add_tmp(r, itm)
                    Else
                        add_tmpint(r, itm)
                    End If
                    update_table(ds, sda, nameTable, itm, r, setUs)
                Case Else
                    MsgBox(exp.Message + Chr(13) + s_err3, MsgBoxStyle.Exclamation, s_err4)
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' This overload skips set_Change, and nT chooses between updating only nameTable and the whole
    ''' DataSet; each retry passes the Integer 1, which binds to the setUs overload, so retries do
    ''' run set_Change and update only nameTable.
    ''' </summary>
    Public Sub update_table(ByRef ds As DataSet, ByRef sda As SqlDataAdapter, ByVal nameTable As String, ByVal itm As String, ByRef r As DataRow, ByVal nT As Boolean)
        Try
            If nT = True Then
                sda.Update(ds, nameTable)
            Else
                sda.Update(ds)
            End If
        Catch exp As DBConcurrencyException
            Dim t_row As DataRow = ds.Tables(nameTable).NewRow
            Dim wasDeleted As Boolean = (exp.Row.RowState = DataRowState.Deleted)
            If wasDeleted Then exp.Row.RejectChanges()
            Cur_Row = ds.Tables(nameTable).Rows.Find(exp.Row.Item(itm))
            For Each cl As DataColumn In Cur_Row.Table.Columns
                If Not cl.ReadOnly Then
                    t_row.Item(cl.ColumnName) = Cur_Row.Item(cl.ColumnName)
                End If
            Next
            Dim Con As New SqlConnection(S_Con1)
            Dim sql As String = ""
            Dim keyParam As Boolean = False
            If Cur_Row(itm).GetType.ToString.ToUpper = "SYSTEM.STRING" Then
                sql = "Select * from " + nameTable + " Where " + itm + "=@key"
                keyParam = True
            Else
                sql = "Select * from " + nameTable + " Where " + itm + "=" + Str(Cur_Row.Item(itm)) + " "
            End If
            Dim Com1 As New SqlCommand(sql, Con)
            If keyParam Then
                Com1.Parameters.AddWithValue("@key", Cur_Row.Item(itm))
            End If
            Con.Open()
            Dim sext As Boolean = False
            If Not Com1.ExecuteScalar Is Nothing Then
                sext = True
            Else
                sext = False
            End If
            Con.Close()
            Con.Open()
            Dim dr As SqlDataReader = Com1.ExecuteReader
            If sext = True Then
                dr.Read()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = dr.Item(cl.ColumnName)
                    End If
                Next
                Cur_Row.AcceptChanges()
                dr.Close()
                Con.Close()
                For Each cl As DataColumn In Cur_Row.Table.Columns
                    If Not cl.ReadOnly Then
                        Cur_Row.Item(cl.ColumnName) = t_row.Item(cl.ColumnName)
                    End If
                Next
            Else
                dr.Close()
                Con.Close()
                Cur_Row.Delete()
                Cur_Row.AcceptChanges()
            End If
            If wasDeleted And sext Then Cur_Row.Delete()
            update_table(ds, sda, nameTable, itm, r, 1)
        Catch exp As SqlException
            Dim a As Integer
            a = exp.Number
            Select Case a
                Case 2627
                    ' add_tmp falls back to an integer key on its own when the text value cannot
                    ' be stored in the column.
                    add_tmp(r, itm)
                    update_table(ds, sda, nameTable, itm, r, 1)
                Case Else
                    MsgBox(exp.Message + Chr(13) + s_err3, MsgBoxStyle.Exclamation, s_err4)
            End Select
        End Try
    End Sub
    'заполняется строка r временными данными в поле n
    Public Sub add_tmp(ByRef r As DataRow, ByVal n As String)
        Try
            ' The key is the text of today's date, the time of day and a random number: Rnd is in
            ' [0,1), so 99*Rnd+1 is in [1,100) and Int gives 1 to 99. The date and time text
            ' depends on the current culture.
            r.Item(n) = CStr(Today()) + CStr(TimeOfDay()) + Trim(Str(CInt(Int(99 * Rnd() + 1))))
            Try
                ' The operator name is cut to 29 characters; the inner Try ignores tables without
                ' an fldOperator column, so the key stays set.
                If user_fio.Length > 29 Then
                    r("fldOperator") = user_fio.Substring(0, 29)
                Else
                    r("fldOperator") = user_fio
                End If
            Catch exp As Exception
            End Try

            Try
                ' fldKod100 gets 1 to 9999 and fldKod200 gets 1 to 99999. A failure on any of
                ' these columns skips the rest of this block but keeps the values already written.
                r("fldKod100") = Trim(Str(CInt(Int(9999 * Rnd() + 1))))
                r("fldKod200") = Trim(Str(CInt(Int(99999 * Rnd() + 1))))
                r("fldChange") = Now.ToString
                If UsName.Length > 29 Then
                    r("fldUser") = UsName.Substring(0, 29)
                Else
                    r("fldUser") = UsName
                End If
            Catch exp As Exception
            End Try
        Catch exp As Exception
            ' If setting the key fails, the whole fill is tried again for a text column; other
            ' columns get an integer key, and a read-only column passes the error on.
            If r.Table.Columns(n).ReadOnly Then
                Throw
            ElseIf r.Table.Columns(n).DataType Is GetType(String) Then
                add_tmp(r, n)
            Else
                add_tmpint(r, n)
            End If
        End Try
    End Sub

    'заполняется строка r временными данными в поле n(тип Integer)
    Public Sub add_tmpint(ByRef r As DataRow, ByVal n As String)
        Try
            ' The value is 1 to 65534; a failing assignment is retried with a new random number,
            ' with no limit on attempts.
            r.Item(n) = CInt(Int(65534 * Rnd() + 1))
        Catch exp As Exception
            add_tmpint(r, n)
        End Try
    End Sub

    ''' <summary>
    ''' A ConstraintException from Rows.Add, such as a duplicate key in the DataSet, is answered by
    ''' writing a temporary text value into column n and adding the row again.
    ''' </summary>
    Public Sub add_Row(ByRef ds As DataSet, ByRef dr As DataRow, ByVal tbl As String, ByVal n As String)
        Try
            ds.Tables(tbl).Rows.Add(dr)
        Catch exp As ConstraintException
            add_tmp(dr, n)
            add_Row(ds, dr, tbl, n)
        End Try
    End Sub

    ''' <summary>
    ''' Same as add_Row, but the table is chosen by its index in ds.Tables.
    ''' </summary>
    Public Sub add_Row1(ByRef ds As DataSet, ByRef dr As DataRow, ByVal tbl As Integer, ByVal n As String)
        Try
            ds.Tables(tbl).Rows.Add(dr)
        Catch exp As ConstraintException
            add_tmp(dr, n)
            add_Row1(ds, dr, tbl, n)
        End Try
    End Sub

    ''' <summary>
    ''' Same as add_Row, but column n gets a random integer through add_tmpint.
    ''' </summary>
    Public Sub add_Row2(ByRef ds As DataSet, ByRef dr As DataRow, ByVal tbl As String, ByVal n As String)
        Try
            ds.Tables(tbl).Rows.Add(dr)
        Catch exp As ConstraintException
            add_tmpint(dr, n)
            add_Row2(ds, dr, tbl, n)
        End Try
    End Sub

    Public Sub open_file()
        Dim o As New OpenFileDialog
        o.Filter = "mdb file|*.mdb"
        Dim str As String = Cur_Dir
        o.Title = "Настройка. Укажите путь к файлу Computers Keeper.mdb"
        ' Lang "2" switches the dialog title to English.
        If Lang = "2" Then
            o.Title = "Adjustment. Specify a way to a file Computers Keeper.mdb"
        End If
        o.InitialDirectory = str
        o.ShowDialog()
        ' A cancelled dialog leaves FileName empty, and then nothing is stored.
        str = Trim(o.FileName)
        If Len(str) > 0 Then
            ' Only the file name after the last separator is compared with name_Data; for
            ' "D:\db\x.mdb" it compares "x.mdb" and, on a match, stores "D:\db" in Cur_Dir,
            ' rebuilds the connection with set_Con and saves the folder with SaveSetting.
            If str.Substring(str.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) = name_Data Then
                Cur_Dir = str.Substring(0, str.LastIndexOf(IO.Path.DirectorySeparatorChar))
                set_Con()
                SaveSetting(MyName, MySection, name1, Cur_Dir)
            ElseIf MsgBox(s_err3, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, s_err2) = MsgBoxResult.Ok Then
                open_file()
            Else
                End
            End If
        End If
        o.Dispose()
    End Sub

    ''' <summary>
    ''' s is cut into chunks of k+1 characters, and each chunk is mapped through seek and appended.
    ''' With k = 1, "abcd" becomes "ab" and "cd". A length that is not a multiple of k+1 makes
    ''' Substring throw on the last chunk.
    ''' </summary>
    Public Function tran(ByVal k As Integer, ByVal k1 As Integer, ByVal s As String, ByVal z As Integer) As String
        Dim t As Integer
        Dim s1 As String
        Dim r As String
        r = ""
        For t = 0 To s.Length - 1 Step k + 1
            s1 = s.Substring(t, k + 1)
            r = r + seek(s1, k, k1, z)
        Next
        tran = r
    End Function

    ''' <summary>
    ''' Builds the result character by character, leaving out every d_Char, which seek appends to
    ''' chunks it cannot find when k is 0.
    ''' </summary>
    Public Function normal(ByVal s As String) As String
        Dim t As Integer
        normal = ""
        For t = 0 To s.Length - 1
            If s.Substring(t, 1) <> d_Char Then
                normal = normal + s.Substring(t, 1)
            End If
        Next
    End Function

    ''' <summary>
    ''' ss is looked up in column k of arr_1 (k1 = 1) or arr_Code (k1 = 2), rows 0 to 36. The row
    ''' index is moved by z, forward for k = 0 and backward otherwise, wrapping over 37 rows, and
    ''' the entry in the other column is returned.
    ''' </summary>
    Public Function seek(ByVal ss As String, ByVal k As Integer, ByVal k1 As Integer, ByVal z As Integer) As String
        Dim tt As Integer
        Dim ttt As Integer
        If k1 = 1 Then
            For tt = 0 To 36
                If arr_1(tt, k) = ss Then
                    If k = 0 Then
                        ttt = tt + z
                        ' Wraps forward once: tt = 35 and z = 4 give 39, then 35+4-36-1 = 2; a
                        ' result still above 36 falls back to row 0.
                        If ttt > 36 Then
                            ttt = tt + z - 36 - 1
                            If ttt > 36 Then ttt = 0
                        End If
                    Else
                        ttt = tt - z
                        ' Wraps backward once: tt = 1 and z = 3 give -2, then 1-3+36+1 = 35; a
                        ' result still below 0 falls back to row 0.
                        If ttt < 0 Then
                            ttt = tt - z + 36 + 1
                            If ttt < 0 Then ttt = 0
                        End If
                    End If
                    Return arr_1(ttt, Math.Abs(k - 1))
                End If
            Next
            ' An unknown chunk is returned with d_Char appended when k is 0, or cut to its first
            ' character when k is 1.
            If Math.Abs(k - 1) <> 0 Then
                Return ss + d_Char
            Else
                Return ss.Substring(0, 1)
            End If
        ElseIf k1 = 2 Then
            For tt = 0 To 36
                If arr_Code(tt, k) = ss Then
                    If k = 0 Then
                        ttt = tt + z
                        If ttt > 36 Then
                            ttt = tt + z - 36 - 1
                            If ttt > 36 Then ttt = 0
                        End If
                    Else
                        ttt = tt - z
                        If ttt < 0 Then
                            ttt = tt - z + 36 + 1
                            If ttt < 0 Then ttt = 0
                        End If
                    End If
                    Return arr_Code(ttt, Math.Abs(k - 1))
                End If
            Next
            If Math.Abs(k - 1) <> 0 Then
                Return ss + d_Char
            Else
                Return ss.Substring(0, 1)
            End If
        Else
            Return "?"
        End If
    End Function

    Public Function new_z() As Integer
        Dim r As Random
        r = New Random
        ' Random.Next excludes its upper bound, so the result is 0 to 8.
        Return r.Next(0, 9)
    End Function

    Public Function reg(ByVal s_ss As String) As Boolean
        Dim dep As String
        Dim st As String
        Dim spec As String
        Dim place As String
        Dim net As String
        Dim data As String
        Dim ss As String
        ss = s_ss
        Try
            ' Each field ends at d1_Char, and the next field starts two characters later. The
            ' first two characters of a field, decoded with shift 0 and read with Val, give the
            ' shift for decoding the rest. The fields come in this order: st, spec, data, net,
            ' place, dep.
            st = ss.Substring(0, ss.IndexOf(d1_Char))
            st = tran(1, 1, st.Substring(2), Val(tran(1, 1, st.Substring(0, 2), 0)))
            ss = ss.Substring(ss.IndexOf(d1_Char) + 2)
            spec = ss.Substring(0, ss.IndexOf(d1_Char))
            spec = tran(1, 1, spec.Substring(2), Val(tran(1, 1, spec.Substring(0, 2), 0)))
            ss = ss.Substring(ss.IndexOf(d1_Char) + 2)
            data = ss.Substring(0, ss.IndexOf(d1_Char))
            data = tran(1, 1, data.Substring(2), Val(tran(1, 1, data.Substring(0, 2), 0)))
            ss = ss.Substring(ss.IndexOf(d1_Char) + 2)
            net = ss.Substring(0, ss.IndexOf(d1_Char))
            net = tran(1, 1, net.Substring(2), Val(tran(1, 1, net.Substring(0, 2), 0)))
            ss = ss.Substring(ss.IndexOf(d1_Char) + 2)
            place = ss.Substring(0, ss.IndexOf(d1_Char))
            place = tran(1, 1, place.Substring(2), Val(tran(1, 1, place.Substring(0, 2), 0)))
            ss = ss.Substring(ss.IndexOf(d1_Char) + 2)
            dep = ss
            dep = tran(1, 1, dep.Substring(2), Val(tran(1, 1, dep.Substring(0, 2), 0)))

            Dim ooo As String = dep
            ' Only the decoded text "SQLServer" sets JobSQL to True; any other value selects
            ' False.
            Select Case ooo
                Case "SQLServer"
                    JobSQL = True
                Case "Access"
                    JobSQL = False
                Case Else
                    JobSQL = False
            End Select

        Catch exp As Exception
            ' A missing separator or a field that is too short makes Substring throw, and then the
            ' counts fall back to m_place and m_people.
            count_Place = m_place
            count_People = m_people
            Return False
        Finally
        End Try
        ' A string that parses but fails these checks returns False and leaves count_Place and
        ' count_People unchanged.
        If test_date_str(data) And test_int_str(st) And test_int_str(place) Then
            ' The date must be less than 180 days before date_compilation, so a date 100 days
            ' earlier passes and 200 days earlier fails; a date after date_compilation gives a
            ' negative difference and also passes.
            If (spec = s_n1 Or spec = NullUser) And net = s_n2 And date_compilation.Subtract(CDate(data)).TotalDays < 180 Then
                count_Place = place
                count_People = st
                Try
                    dateReg = data
                Catch exp As Exception
                    dateReg = Today()
                End Try
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Public Sub test_key(ByVal table As String, ByVal field As String, ByVal value As String, ByRef dr As DataRow)
        Dim Con As New OleDbConnection(S_Con)
        ' A Nothing value is searched as an empty string.
        Dim dA As New OleDbDataAdapter("select * from " + table + " where " + field + "=? ", Con)
        dA.SelectCommand.Parameters.AddWithValue("?", If(value, ""))
        Dim ds As New DataSet
        Dim com As New OleDbCommandBuilder(dA)
        dA.Fill(ds)
        ' Any stored row with this value makes dr get a new temporary value in field, and the new
        ' value is checked again by recursion until no stored row matches.
        If ds.Tables(0).Rows.Count > 0 Then
            add_tmp(dr, field)
            test_key(table, field, dr(field), dr)
        End If
    End Sub

    ''' <summary>
    ''' Same check as test_key, run on SQL Server through S_Con1 with a named parameter.
    ''' </summary>
    Public Sub test_keySQL(ByVal table As String, ByVal field As String, ByVal value As String, ByRef dr As DataRow)
        Dim Con As New SqlConnection(S_Con1)
        Dim dA As New SqlDataAdapter("select * from " + table + " where " + field + "=@value ", Con)
        dA.SelectCommand.Parameters.AddWithValue("@value", If(value, ""))
        Dim ds As New DataSet
        Dim com As New SqlCommandBuilder(dA)
        dA.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            add_tmp(dr, field)
            test_keySQL(table, field, dr(field), dr)
        End If
    End Sub


End Module
