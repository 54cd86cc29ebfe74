' Part of the stand-in for System.Data.OleDb (Microsoft Jet 4.0 OLE DB provider): rewrites the Jet SQL
' the program uses into SQLite SQL, registers the Jet functions it calls (CDate, CDbl, IsNumeric), a
' LIKE and a NOCASE collation that ignore case in any alphabet, and maps SQLite errors to OleDbException.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Private Shared ReadOnly Cache As New Dictionary(Of String, KeyValuePair(Of String, Integer))
        Private Shared ReadOnly Likes As New Dictionary(Of String, Regex)
        Private Shared _registered As Boolean

        ''' <summary>Jet text to SQLite text; n is the number of "?" markers (outside quoted text).</summary>
        Friend Shared Function Translate(ByVal sql As String, ByRef n As Integer) As String
            sql = If(sql, "")
            SyncLock Cache
                Dim r As KeyValuePair(Of String, Integer) = Nothing
                If Cache.TryGetValue(sql, r) Then n = r.Value : Return r.Key
            End SyncLock
            ' Quoted texts are set aside as \x01<index>\x02 so that no rewrite touches them.
            Dim lits As New List(Of String)
            Dim s As String = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m)
                                                                      lits.Add(m.Value)
                                                                      Return ChrW(1) & (lits.Count - 1) & ChrW(2)
                                                                  End Function)
            s = Regex.Replace(s, "@[A-Za-z_]\w*", "?")
            s = Regex.Replace(s, "\bDISTINCTROW\b", "DISTINCT", Opt)
            s = Regex.Replace(s, "^\s*DELETE\s+\*\s*FROM\b", "DELETE FROM", Opt)
            s = Regex.Replace(s, "^\s*DELETE\s+(\w+)\.\*\s*FROM\s+(.*)$", "DELETE FROM $1 WHERE rowid IN (SELECT $1.rowid FROM $2)", Opt)
            Dim u As Match = Regex.Match(s, "^\s*UPDATE\s+(\w+)\s*,\s*(\w+(?:\s*,\s*\w+)*)\s+SET\s+(.*?)(\s+WHERE\s+.*)?$", Opt)
            If u.Success Then
                Dim setList As String = Regex.Replace(u.Groups(3).Value, "(^|,)\s*" & u.Groups(1).Value & "\.", "$1 ", Opt)
                s = "UPDATE " & u.Groups(1).Value & " SET " & setList & " FROM " & u.Groups(2).Value & u.Groups(4).Value
            End If
            ' SELECT TOP n ... -> SELECT ... LIMIT n at the end of the same bracket level.
            Dim tops As MatchCollection = Regex.Matches(s, "\bSELECT(\s+DISTINCT)?\s+TOP\s+(\d+)\b", Opt)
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
                If i = s.Length Then i = Regex.Match(s, "[\s;]*$").Index
                s = s.Substring(0, i) & " LIMIT " & m.Groups(2).Value & s.Substring(i)
            Next
            ' + next to a quoted text joins strings: ||.
            s = Regex.Replace(s, ChrW(2) & "\s*\+", ChrW(2) & " ||")
            s = Regex.Replace(s, "\+\s*" & ChrW(1), "|| " & ChrW(1))
            ' A compound SELECT's ORDER BY names result columns: alias the first branch's t.col items.
            Dim f As Match = Regex.Match(s, "^\s*SELECT\s+(DISTINCT\s+)?(.*?)\sFROM\s", Opt)
            If f.Success AndAlso Not f.Groups(2).Value.Contains("(") AndAlso Regex.IsMatch(s, "\bUNION\b", Opt) AndAlso Regex.IsMatch(s, "\bORDER\s+BY\b[^()]*$", Opt) Then
                Dim items As String() = f.Groups(2).Value.Split(","c)
                For k As Integer = 0 To items.Length - 1
                    items(k) = Regex.Replace(items(k), "^(\s*\w+\.(\w+)\s*)$", "$1 AS $2")
                Next
                s = s.Substring(0, f.Groups(2).Index) & String.Join(",", items) & s.Substring(f.Groups(2).Index + f.Groups(2).Length)
            End If
            ' A range test of a column on a "?" compares date texts (dd.MM.yyyy) as dates, as Jet does.
            s = Regex.Replace(s, "\b([A-Za-z_]\w*(?:\.[A-Za-z_]\w*)?)\s*(<=|>=|<|>)\s*\?", "datearg($1) $2 datearg(?)")
            n = s.Length - s.Replace("?", "").Length
            s = Regex.Replace(s, ChrW(1) & "(\d+)" & ChrW(2), Function(m) lits(CInt(m.Groups(1).Value)))
            SyncLock Cache
                Cache(sql) = New KeyValuePair(Of String, Integer)(s, n)
            End SyncLock
            Return s
        End Function

        ''' <summary>The one text form of every date the stand-in writes.</summary>
        Friend Shared Function DateText(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A text in that form, read from a column without a declared type, is a Date.</summary>
        Friend Shared Function AsDate(ByVal s As String) As Object
            Dim d As Date
            If s.Length = 19 AndAlso Date.TryParseExact(s, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return s
        End Function

        Friend Shared Function Fail(ByVal ex As Exception) As Exception
            If TypeOf ex Is OleDbException Then Return ex
            Dim se As SqliteException = TryCast(ex, SqliteException)
            If se IsNot Nothing AndAlso se.ErrorCode = SQLiteErrorCode.Constraint AndAlso (se.Message.Contains("UNIQUE") OrElse se.Message.Contains("PRIMARY KEY")) Then
                Return New OleDbException("The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. " & se.Message, -2147467259, ex)
            End If
            Return New OleDbException(ex.Message, -2147217900, ex)
        End Function

        Friend Shared Sub Register()
            SyncLock Likes
                If _registered Then Return
                For Each t As Type In {GetType(CDateFn), GetType(DateArgFn), GetType(CDblFn), GetType(IsNumericFn), GetType(LikeFn), GetType(NoCaseFn)}
                    SqliteFunction.RegisterFunction(t)
                Next
                _registered = True
            End SyncLock
        End Sub

        <SqliteFunction(Name:="cdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class CDateFn
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args As Object()) As Object
                Dim v As Object = args(0), d As Date
                If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
                If TypeOf v Is Double OrElse TypeOf v Is Long Then Return DateText(Date.FromOADate(CDbl(v)))
                If Date.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return DateText(d)
                Return DBNull.Value
            End Function
        End Class

        <SqliteFunction(Name:="datearg", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class DateArgFn
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args As Object()) As Object
                Dim v As Object = args(0), d As Date
                If TypeOf v Is String AndAlso Regex.IsMatch(CStr(v), "^\d{1,2}\.\d{1,2}\.\d{4}( \d{1,2}:\d{2}(:\d{2})?)?$") AndAlso Date.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return DateText(d)
                Return v
            End Function
        End Class

        <SqliteFunction(Name:="cdbl", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class CDblFn
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args As Object()) As Object
                Dim v As Object = args(0), d As Double
                If TypeOf v Is Double OrElse TypeOf v Is Long Then Return CDbl(v)
                If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Double.TryParse(CStr(v), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                Return DBNull.Value
            End Function
        End Class

        <SqliteFunction(Name:="isnumeric", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class IsNumericFn
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args As Object()) As Object
                Return If(args(0) IsNot Nothing AndAlso Not IsDBNull(args(0)) AndAlso IsNumeric(args(0)), 1, 0)
            End Function
        End Class

        ''' <summary>like(pattern, text), which SQLite runs for "text LIKE pattern": % and _ as in Jet's
        ''' OLE DB mode, case ignored in every alphabet.</summary>
        <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Private NotInheritable Class LikeFn
            Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args As Object()) As Object
                If args(0) Is Nothing OrElse IsDBNull(args(0)) OrElse args(1) Is Nothing OrElse IsDBNull(args(1)) Then Return DBNull.Value
                Dim p As String = CStr(args(0)), re As Regex = Nothing
                SyncLock Likes
                    If Not Likes.TryGetValue(p, re) Then
                        Dim body As String = Regex.Replace(p, "%|_|[^%_]+", Function(m) If(m.Value = "%", ".*", If(m.Value = "_", ".", Regex.Escape(m.Value))))
                        re = New Regex("^" & body & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                        Likes(p) = re
                    End If
                End SyncLock
                Return If(re.IsMatch(CStr(args(1))), 1, 0)
            End Function
        End Class

        ''' <summary>Replaces SQLite's NOCASE (ASCII only), which schema.sql gives every text column; trailing blanks
        ''' are ignored, as by Jet's = (the codes have SQLite's RTRIM).</summary>
        <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
        Private NotInheritable Class NoCaseFn
            Inherits SqliteFunction
            Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
                Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), CultureInfo.CurrentCulture, CompareOptions.IgnoreCase)
            End Function
        End Class
    End Class

End Namespace
