' Part of the stand-in for Microsoft SQL Server: a database is an SQLite file "<name>.db" in the
' server's folder (Mono.Data.Sqlite), made from the same schema as the program's own database;
' "master" has no file. The T-SQL the program sends is rewritten where SQLite's differs (TOP n,
' + on strings, TRUNCATE TABLE, text dates compared with datetime parameters, IsNumeric, text
' compared and LIKE without regard to case, sys.databases), and the results and errors go back
' as TDS tokens.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Class Database
    Implements IDisposable

    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Friend ReadOnly Name As String
    Private ReadOnly _folder As String
    Private ReadOnly _con As SqliteConnection
    Private _sys As Boolean

    Private Sub New(ByVal folder As String, ByVal name As String, ByVal file As String)
        _folder = folder
        Me.Name = name
        _con = New SqliteConnection("Data Source=" & file)
        _con.Open()
    End Sub

    ''' <summary>The database of that name (case ignored), or Nothing when it does not exist.</summary>
    Friend Shared Function Open(ByVal folder As String, ByVal name As String) As Database
        If name = "" OrElse name.Equals("master", StringComparison.OrdinalIgnoreCase) Then Return New Database(folder, "master", ":memory:")
        For Each f As String In Directory.GetFiles(folder, "*.db")
            Dim n As String = Path.GetFileNameWithoutExtension(f)
            If n.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return New Database(folder, n, f)
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _con.Dispose()
    End Sub

    ''' <summary>Runs one statement and writes its result set or its count, ended by a DONE token.
    ''' Under SET FMTONLY ON a SELECT sends its columns only and nothing else runs; under
    ''' SET NO_BROWSETABLE ON the columns carry their base tables and keys.</summary>
    Friend Sub Execute(ByVal stmt As String, ByVal args As Dictionary(Of String, Object), ByVal fmtOnly As Boolean, ByVal browse As Boolean,
                       ByVal w As TdsWriter, ByVal token As Byte, ByVal status As Integer)
        Dim names As New List(Of String)
        Dim sql As String = TSql.Translate(stmt, args, names)
        Dim verb As String = Regex.Match(sql, "^\s*(\w+)").Groups(1).Value.ToLowerInvariant()
        Dim curCmd As Integer = If(verb = "insert", &HC3, If(verb = "delete", &HC4, If(verb = "update", &HC5, &HC1)))
        If Regex.IsMatch(sql, "\bsys\.databases\b", Opt) Then ListDatabases()
        Using cmd As New SqliteCommand(sql, _con)
            For Each n As String In names
                Dim v As Object = Nothing
                If Not args.TryGetValue(n.ToLowerInvariant(), v) Then Throw New SqlError(137, "Must declare the scalar variable ""@" & n & """.", 15)
                If TypeOf v Is Date Then v = TSql.DateText(CDate(v))
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                cmd.Parameters.Add(New SqliteParameter("@" & n, v))
            Next
            Try
                If verb = "select" OrElse verb = "with" Then
                    Query(cmd, fmtOnly, browse, w, token, status)
                ElseIf fmtOnly Then
                    w.Done(token, status, curCmd, 0)
                Else
                    Dim count As Integer = cmd.ExecuteNonQuery()
                    w.Done(token, status Or TdsWriter.DoneCount, curCmd, count)
                End If
            Catch ex As SqliteException
                Throw TSql.Fail(ex)
            End Try
        End Using
    End Sub

    Private Sub Query(ByVal cmd As SqliteCommand, ByVal fmtOnly As Boolean, ByVal browse As Boolean, ByVal w As TdsWriter, ByVal token As Byte, ByVal status As Integer)
        Dim rows As New List(Of Object()), cols As New List(Of Column)
        Using r As SqliteDataReader = cmd.ExecuteReader()
            Dim schema As DataTable = r.GetSchemaTable()
            Do While Not fmtOnly AndAlso r.Read()
                Dim v(r.FieldCount - 1) As Object
                For i As Integer = 0 To v.Length - 1
                    Try
                        v(i) = r.GetValue(i)
                    Catch ex As Exception ' a text that is no date in a DATETIME column, and the like
                        v(i) = DBNull.Value
                    End Try
                Next
                rows.Add(v)
            Loop
            For i As Integer = 0 To r.FieldCount - 1
                cols.Add(Describe(r.GetName(i), schema.Rows(i), rows, i))
            Next
            w.Metadata(cols, browse)
        End Using
        For Each v As Object() In rows
            w.Row(cols, v)
        Next
        w.Done(token, status Or If(fmtOnly, 0, TdsWriter.DoneCount), &HC1, rows.Count)
    End Sub

    ''' <summary>A column's SQL Server type from its declared SQLite type (schema.sql), or from its
    ''' values where it is an expression.</summary>
    Private Shared Function Describe(ByVal name As String, ByVal s As DataRow, ByVal rows As List(Of Object()), ByVal i As Integer) As Column
        Dim c As New Column With {.Name = name, .Nullable = Not False.Equals(s("AllowDBNull")),
                                  .IsKey = True.Equals(s("IsKey")), .IsIdentity = True.Equals(s("IsAutoIncrement"))}
        If Not IsDBNull(s("BaseTableName")) AndAlso CStr(s("BaseTableName")) <> "" Then
            c.Table = CStr(s("BaseTableName"))
            c.BaseName = CStr(s("BaseColumnName"))
        End If
        Dim decl As String = If(IsDBNull(s("DataTypeName")), "", CStr(s("DataTypeName"))).ToUpperInvariant()
        Dim size As Integer = If(IsDBNull(s("ColumnSize")), 0, CInt(s("ColumnSize")))
        If decl.Contains("CHAR") OrElse decl.Contains("TEXT") OrElse decl = "MEMO" Then
            c.Type = If(size > 0 AndAlso size <= 4000, ColType.NVarChar, ColType.NVarCharMax)
            c.Size = size
        ElseIf decl = "BIGINT" Then
            c.Type = ColType.BigInt
        ElseIf decl.StartsWith("INT") Then
            c.Type = ColType.Int
        ElseIf decl = "DOUBLE" OrElse decl = "FLOAT" OrElse decl = "REAL" Then
            c.Type = ColType.Float
        ElseIf decl = "BOOLEAN" OrElse decl = "BIT" Then
            c.Type = ColType.Bit
        ElseIf decl.Contains("DATE") Then
            c.Type = ColType.DateTime
        ElseIf decl = "BLOB" Then
            c.Type = ColType.VarBinaryMax
        Else
            Infer(c, rows, i)
        End If
        Return c
    End Function

    Private Shared Sub Infer(ByVal c As Column, ByVal rows As List(Of Object()), ByVal i As Integer)
        Dim kind As ColType = ColType.NVarChar, seen As Boolean = False, d As Date
        For Each row As Object() In rows
            Dim v As Object = row(i), k As ColType
            If IsDBNull(v) Then Continue For
            If TypeOf v Is Long Then
                k = If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, ColType.Int, ColType.BigInt)
            ElseIf TypeOf v Is Double Then
                k = ColType.Float
            ElseIf TypeOf v Is Byte() Then
                k = ColType.VarBinaryMax
            ElseIf TypeOf v Is String AndAlso Date.TryParseExact(CStr(v), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                k = ColType.DateTime
            Else
                k = ColType.NVarChar
            End If
            If Not seen Then
                kind = k : seen = True
            ElseIf k <> kind Then
                Dim nums As ColType() = {ColType.Int, ColType.BigInt, ColType.Float}
                kind = If(Array.IndexOf(nums, k) >= 0 AndAlso Array.IndexOf(nums, kind) >= 0, CType(Math.Max(k, kind), ColType), ColType.NVarChar)
            End If
        Next
        c.Type = kind
        c.Size = 4000
        For Each row As Object() In rows
            If kind = ColType.NVarChar AndAlso Not IsDBNull(row(i)) Then
                row(i) = Convert.ToString(row(i), CultureInfo.InvariantCulture)
                If CStr(row(i)).Length > 4000 Then c.Type = ColType.NVarCharMax
            End If
        Next
    End Sub

    ''' <summary>sys.databases: master and one row per file, in an attached in-memory schema "sys".</summary>
    Private Sub ListDatabases()
        If Not _sys Then Exec("ATTACH DATABASE ':memory:' AS sys") : Exec("CREATE TABLE sys.databases (name VARCHAR(128))") : _sys = True
        Exec("DELETE FROM sys.databases")
        Exec("INSERT INTO sys.databases VALUES ('master')")
        For Each f As String In Directory.GetFiles(_folder, "*.db")
            Using cmd As New SqliteCommand("INSERT INTO sys.databases VALUES (@n)", _con)
                cmd.Parameters.Add(New SqliteParameter("@n", Path.GetFileNameWithoutExtension(f)))
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    Private Sub Exec(ByVal sql As String)
        Using cmd As New SqliteCommand(sql, _con)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class

''' <summary>T-SQL to SQLite, SQLite errors to SQL Server's numbers, and the functions and
''' collations SQL Server has and SQLite lacks.</summary>
Friend Module TSql

    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private ReadOnly Likes As New Dictionary(Of String, Regex)

    ''' <summary>A batch's statements: split at ";" outside quoted text, and before the SET FMTONLY
    ''' and SET NO_BROWSETABLE options that SqlClient appends to a command's text without one.</summary>
    Friend Function Split(ByVal batch As String) As List(Of String)
        Dim lits As New List(Of String), list As New List(Of String)
        Dim s As String = Regex.Replace(Hide(batch, lits), "\bSET\s+(FMTONLY|NO_BROWSETABLE)\b", ";$0", Opt)
        For Each part As String In s.Split(";"c)
            If part.Trim() <> "" Then list.Add(Restore(part.Trim(), lits))
        Next
        Return list
    End Function

    ''' <summary>One statement in SQLite's words; names gets the @parameters it uses.</summary>
    Friend Function Translate(ByVal stmt As String, ByVal args As Dictionary(Of String, Object), ByVal names As List(Of String)) As String
        Dim lits As New List(Of String)
        Dim s As String = Hide(stmt, lits)
        s = Regex.Replace(s, "^\s*TRUNCATE\s+TABLE\b", "DELETE FROM", Opt)
        ' SELECT TOP n ... -> SELECT ... LIMIT n at the end of the same bracket level.
        Dim tops As MatchCollection = Regex.Matches(s, "\bSELECT(\s+DISTINCT)?\s+TOP\s+\(?(\d+)\)?", Opt)
        For k As Integer = tops.Count - 1 To 0 Step -1
            Dim m As Match = tops(k)
            s = s.Substring(0, m.Index) & "SELECT" & m.Groups(1).Value & s.Substring(m.Index + m.Length)
            Dim i As Integer = m.Index, depth As Integer = 0
            Do While i < s.Length
                If s(i) = "("c Then depth += 1
                If s(i) = ")"c Then depth -= 1
                If depth < 0 Then Exit Do
                i += 1
            Loop
            If i = s.Length Then i = Regex.Match(s, "\s*$").Index
            s = s.Substring(0, i) & " LIMIT " & m.Groups(2).Value & s.Substring(i)
        Next
        ' + next to quoted text joins strings: ||.
        s = Regex.Replace(s, ChrW(2) & "\s*\+", ChrW(2) & " ||")
        s = Regex.Replace(s, "\+\s*" & ChrW(1), "|| " & ChrW(1))
        For Each m As Match In Regex.Matches(s, "@(\w+)")
            If Not names.Contains(m.Groups(1).Value) Then names.Add(m.Groups(1).Value)
        Next
        ' A column compared (after WHERE) with a datetime parameter is read as a date, as SQL Server
        ' converts it (the program keeps some dates as text: fldDatePlacing, fldGarTo...).
        Dim at As Integer = Regex.Match(s, "\bWHERE\b|$", Opt).Index
        For Each n As String In names
            Dim v As Object = Nothing
            If args.TryGetValue(n.ToLowerInvariant(), v) AndAlso TypeOf v Is Date Then
                s = s.Substring(0, at) & Regex.Replace(s.Substring(at), "([\w\[\]]+(?:\.[\w\[\]]+)?)(\s*(?:>=|<=|<>|=|<|>)\s*@" & n & "\b)", "todate($1)$2")
            End If
        Next
        Return Restore(s, lits)
    End Function

    ''' <summary>Quoted texts set aside as \x01index\x02, so that no rewrite touches them.</summary>
    Private Function Hide(ByVal sql As String, ByVal lits As List(Of String)) As String
        Return Regex.Replace(sql, "'(?:[^']|'')*'", Function(m As Match)
                                                        lits.Add(m.Value)
                                                        Return ChrW(1) & (lits.Count - 1) & ChrW(2)
                                                    End Function)
    End Function

    Private Function Restore(ByVal s As String, ByVal lits As List(Of String)) As String
        Return Regex.Replace(s, ChrW(1) & "(\d+)" & ChrW(2), Function(m As Match) lits(CInt(m.Groups(1).Value)))
    End Function

    ''' <summary>The one text form of the dates the stand-in writes (as the program's own database).</summary>
    Friend Function DateText(ByVal d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Friend Function Fail(ByVal ex As SqliteException) As SqlError
        Dim detail As String = ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last()
        Dim m As Match = Regex.Match(detail, "(?:UNIQUE|PRIMARY KEY) constraint failed: (\w+)")
        If m.Success Then Return New SqlError(2627, "Violation of PRIMARY KEY constraint 'PK_" & m.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & m.Groups(1).Value & "'. (" & detail & ")", 14)
        m = Regex.Match(detail, "no such table: (\S+)")
        If m.Success Then Return New SqlError(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(detail, "no such column: (\S+)")
        If m.Success Then Return New SqlError(207, "Invalid column name '" & m.Groups(1).Value & "'.")
        If detail.Contains("syntax error") Then Return New SqlError(102, "Incorrect syntax (" & detail & ").", 15)
        Return New SqlError(50000, detail)
    End Function

    Friend Sub Register()
        For Each t As Type In {GetType(IsNumericFn), GetType(ToDateFn), GetType(LikeFn), GetType(NoCaseFn)}
            SqliteFunction.RegisterFunction(t)
        Next
    End Sub

    <SqliteFunction(Name:="isnumeric", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Private NotInheritable Class IsNumericFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim d As Double
            If TypeOf args(0) Is Long OrElse TypeOf args(0) Is Double Then Return 1
            Return If(TypeOf args(0) Is String AndAlso Double.TryParse(CStr(args(0)), NumberStyles.Any, CultureInfo.InvariantCulture, d), 1, 0)
        End Function
    End Class

    ''' <summary>todate(text): the text read as a date (in DateText's form), as SQL Server with the
    ''' Russian language reads it (dd.MM.yyyy or ISO); "" is 1900-01-01, as in SQL Server.</summary>
    <SqliteFunction(Name:="todate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Private NotInheritable Class ToDateFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim d As Date
            If Not TypeOf args(0) Is String Then Return args(0)
            If CStr(args(0)).Trim() = "" Then Return "1900-01-01 00:00:00"
            If Date.TryParse(CStr(args(0)), CultureInfo.GetCultureInfo("ru-RU"), DateTimeStyles.None, d) Then Return DateText(d)
            Return DBNull.Value
        End Function
    End Class

    ''' <summary>like(pattern, text) for "text LIKE pattern": %, _ and [...] as in T-SQL, case
    ''' ignored in every alphabet (a _CI_ collation).</summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Private NotInheritable Class LikeFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim p As String = CStr(args(0)), re As Regex = Nothing
            SyncLock Likes
                If Not Likes.TryGetValue(p, re) Then
                    Dim body As String = Regex.Replace(p, "%|_|\[[^\]]*\]|[^%_\[]+|\[", Function(m As Match) If(m.Value = "%", ".*", If(m.Value = "_", ".", If(m.Value.Length > 1 AndAlso m.Value.StartsWith("["), m.Value, Regex.Escape(m.Value)))))
                    re = New Regex("^" & body & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                    Likes(p) = re
                End If
            End SyncLock
            Return If(re.IsMatch(Convert.ToString(args(1), CultureInfo.InvariantCulture)), 1, 0)
        End Function
    End Class

    ''' <summary>Replaces SQLite's NOCASE (ASCII only), which schema.sql gives the text columns; trailing blanks are
    ''' ignored, as by SQL Server's = (the codes have SQLite's RTRIM).</summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Private NotInheritable Class NoCaseFn
        Inherits SqliteFunction
        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase)
        End Function
    End Class
End Module
