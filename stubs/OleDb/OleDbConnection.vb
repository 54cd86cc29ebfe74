' Stand-in for System.Data.OleDb.OleDbConnection and OleDbException (the Microsoft Jet 4.0 OLE DB
' provider): the file named by the Jet connection string's Data Source is an SQLite database, opened
' through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private _cs As String = ""
        Friend Inner As SqliteConnection
        Friend Readers As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _cs = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _cs
            End Get
            Set(ByVal value As String)
                ' Any text is stored, even while the connection is open, and it is not parsed; the
                ' real OleDbConnection throws InvalidOperationException when this is set on an
                ' open connection.
                _cs = value
            End Set
        End Property

        ''' <summary>The Data Source of the Jet string, with "\" turned into "/".</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim m As Match = Regex.Match(If(_cs, ""), "(?:^|;)\s*Data Source\s*=\s*(?:'([^']*)'|""([^""]*)""|([^;]*))", RegexOptions.IgnoreCase)
                Return (m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value).Trim().Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            JetSql.Register()
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = DataSource
            b.FailIfMissing = True
            b.Pooling = False
            b.DefaultTimeout = 30
            Dim c As New SqliteConnection(b.ConnectionString)
            Try
                c.Open()
            Catch ex As Exception
                c.Dispose()
                Throw JetSql.Fail(ex)
            End Try
            Inner = c
        End Sub

        Public Overrides Sub Close()
            If Inner Is Nothing Then Return
            For Each r As OleDbDataReader In Readers.ToArray()
                r.Close()
            Next
            Inner.Dispose()
            Inner = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are always refused here, whereas the real OleDbConnection supports
            ' BeginTransaction.
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed text even while closed, whereas the real class throws
                ' InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property
    End Class

    ''' <summary>ErrorCode -2147467259 (E_FAIL) for a duplicate key, -2147217900 for every other error.</summary>
    Public NotInheritable Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Friend Sub New(ByVal message As String, ByVal hresult As Integer, ByVal inner As Exception)
            MyBase.New(message, inner)
            Me.HResult = hresult
        End Sub
    End Class

End Namespace
