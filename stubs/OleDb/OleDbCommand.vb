' Stand-in for System.Data.OleDb.OleDbCommand and OleDbDataReader (Microsoft Jet 4.0 OLE DB
' provider): the Jet SQL is rewritten for SQLite (JetSql) and run through Mono.Data.Sqlite; the "?"
' markers are bound by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Runs Jet SQL against SQLite. Each execute builds a fresh SqliteCommand from the text
    ''' rewritten by JetSql.Translate. It binds the first n parameters, in order, to that text's n
    ''' "?" markers, so parameter names play no part. Failures in the execute and read paths leave
    ''' as OleDbException through JetSql.Fail. A reader owns its SqliteCommand and stays in the
    ''' connection's Readers list until Close disposes that command. Close also closes the
    ''' connection, but only when CommandBehavior.CloseConnection was asked; that flag is kept out
    ''' of the SQLite reader so the wrapper does the closing itself.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _conn As OleDbConnection
        Private ReadOnly _params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _conn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _conn
            End Get
            Set(ByVal value As OleDbConnection)
                _conn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _conn
            End Get
            Set(ByVal value As DbConnection)
                _conn = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        ''' <summary>The SQLite command: the rewritten text, with the first n parameters bound to its n markers.</summary>
        Private Function Make() As SqliteCommand
            If _conn Is Nothing OrElse _conn.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command needs an open and available Connection. The connection's current state is closed.")
            Dim n As Integer
            Dim c As New SqliteCommand(JetSql.Translate(CommandText, n), _conn.Inner)
            c.CommandTimeout = CommandTimeout
            If n > _params.Count Then Throw New OleDbException("No value given for one or more required parameters.", -2147217904, Nothing)
            For i As Integer = 0 To n - 1
                c.Parameters.Add(New SqliteParameter() With {.Value = _params(i).SqliteValue()})
            Next
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Make()
                Try
                    Return c.ExecuteNonQuery()
                Catch ex As Exception
                    Throw JetSql.Fail(ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim c As SqliteCommand = Make()
            Try
                Return New OleDbDataReader(c.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), c, _conn, (behavior And CommandBehavior.CloseConnection) <> 0)
            Catch ex As Exception
                c.Dispose()
                Throw JetSql.Fail(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Does nothing in this stub, unlike the real OleDbCommand.Prepare, which prepares the
        ''' command on the provider; every execute translates and binds again, with JetSql caching
        ''' the translation.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, unlike the real Cancel, which asks the provider to stop a
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
    End Class

    ''' <summary>Names a column that occurs twice in the result "table.column", as Jet does, and gives a
    ''' date text in an untyped (expression) column back as Date.</summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _r As SqliteDataReader
        Private ReadOnly _cmd As SqliteCommand
        Private ReadOnly _conn As OleDbConnection
        Private ReadOnly _closeConn As Boolean
        Private _names As String()
        Private _affected As Integer = -1

        Friend Sub New(ByVal r As SqliteDataReader, ByVal cmd As SqliteCommand, ByVal conn As OleDbConnection, ByVal closeConn As Boolean)
            _r = r : _cmd = cmd : _conn = conn : _closeConn = closeConn
            conn.Readers.Add(Me)
        End Sub

        Private Function Names() As String()
            If _names IsNot Nothing Then Return _names
            Dim n(_r.FieldCount - 1) As String
            For i As Integer = 0 To n.Length - 1
                n(i) = _r.GetName(i)
            Next
            Dim dup = n.GroupBy(Function(s) s, StringComparer.OrdinalIgnoreCase).Where(Function(g) g.Count > 1).Select(Function(g) g.Key).ToList()
            If dup.Count > 0 Then
                Dim st As DataTable = _r.GetSchemaTable()
                For i As Integer = 0 To n.Length - 1
                    Dim t As String = st.Rows(i)("BaseTableName").ToString()
                    If t <> "" AndAlso dup.Contains(n(i), StringComparer.OrdinalIgnoreCase) Then n(i) = t & "." & n(i)
                Next
            End If
            _names = n
            Return n
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Names()(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim n As String() = Names()
            For i As Integer = 0 To n.Length - 1
                If String.Equals(n(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim st As DataTable = _r.GetSchemaTable()
            If st Is Nothing Then Return Nothing
            st = st.Copy()
            For i As Integer = 0 To st.Rows.Count - 1
                st.Rows(i)("ColumnName") = GetName(i)
            Next
            Return st
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Dim v As Object
            Try
                v = _r.GetValue(ordinal)
            Catch ex As Exception
                Throw JetSql.Fail(ex)
            End Try
            If TypeOf v Is String AndAlso _r.GetDataTypeName(ordinal) = "" Then Return JetSql.AsDate(CStr(v))
            Return v
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function Read() As Boolean
            Try
                Return _r.Read()
            Catch ex As Exception
                Throw JetSql.Fail(ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            _names = Nothing
            Try
                Return _r.NextResult()
            Catch ex As Exception
                Throw JetSql.Fail(ex)
            End Try
        End Function

        Public Overrides Sub Close()
            If _r.IsClosed Then Return
            _affected = _r.RecordsAffected
            _r.Close()
            _cmd.Dispose()
            _conn.Readers.Remove(Me)
            If _closeConn Then _conn.Close()
        End Sub

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return If(_r.IsClosed, _affected, _r.RecordsAffected)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _r.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _r.IsDBNull(ordinal)
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _r.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>
        ''' These typed getters convert whatever GetValue gives with VB conversions, so a text "12"
        ''' gives 12 from GetInt32. The real OleDbDataReader instead throws InvalidCastException
        ''' when the column's type does not match.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return _r.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

End Namespace
