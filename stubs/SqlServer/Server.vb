' Stand-in for Microsoft SQL Server, as the program reaches it through System.Data.SqlClient
' (TypeOfVersion "1"): a TDS server on 127.0.0.1 that answers PRELOGIN, LOGIN7 (integrated
' security: the Kerberos token SqlClient sends is taken as it comes; kerberos-setup.sh makes the
' realm that lets SqlClient get one), SQL batches and sp_executesql calls, and runs the T-SQL on
' SQLite files (Database.vb).
' Usage: mono SqlServerStandIn.exe <folder of databases, one name.db each> [port, default 1433]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Server
    Friend Folder As String

    Sub Main(ByVal args As String())
        Folder = Path.GetFullPath(If(args.Length > 0, args(0), "."))
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 1433)
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.InvariantCulture
        TSql.Register()
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", databases in " & Folder)
        Do
            Dim t As New Thread(AddressOf New Session(listener.AcceptTcpClient()).Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub
End Module

''' <summary>One client connection.</summary>
Friend Class Session
    Private ReadOnly _client As TcpClient
    Private _tds As TdsStream
    Private _db As Database
    Private _loginDb As String
    Private _fmtOnly, _browse As Boolean

    Friend Sub New(ByVal client As TcpClient)
        _client = client
    End Sub

    Friend Sub Run()
        Try
            _client.NoDelay = True
            _tds = New TdsStream(_client.GetStream())
            Do
                Dim type As Byte
                Dim msg As Byte() = _tds.Read(type)
                If msg Is Nothing Then Exit Do
                If _tds.Reset Then ResetSession()
                Select Case type
                    Case &H12 : Prelogin()
                    Case &H10 : If Not Login(msg) Then Exit Do
                    Case &H1 : Batch(msg)
                    Case &H3 : Rpc(msg)
                    Case &H6
                        Dim w As New TdsWriter
                        w.Done(&HFD, TdsWriter.DoneAttn, 0, 0)
                        _tds.Send(4, w.ToArray())
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.WriteLine("connection dropped: " & ex.Message)
        Finally
            If _db IsNot Nothing Then _db.Dispose()
            _client.Close()
        End Try
    End Sub

    ''' <summary>Version 11.0, no encryption (SqlClient then sends the login in clear), no MARS.</summary>
    Private Sub Prelogin()
        Dim w As New TdsWriter
        Dim opts As Byte()() = {New Byte() {11, 0, 12, 56, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens As Byte() = {0, 1, 2, 4}
        Dim offset As Integer = 5 * opts.Length + 1
        For i As Integer = 0 To opts.Length - 1
            w.Write(tokens(i)) : w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And 255)) : w.Write(CByte(0)) : w.Write(CByte(opts(i).Length))
            offset += opts(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o As Byte() In opts : w.Write(o) : Next
        _tds.Send(4, w.ToArray())
    End Sub

    ''' <summary>LOGIN7: opens the database the connection string names (initial catalog). Its
    ''' integrated-security token (Kerberos, from the realm of kerberos-setup.sh) is not checked.</summary>
    Private Function Login(ByVal msg As Byte()) As Boolean
        Dim r As New TdsReader(msg)
        ' Only the database field of LOGIN7 is read, and the user name and password are ignored,
        ' so any SQL login succeeds here, where SQL Server rejects wrong credentials with error
        ' 18456.
        Dim name As String = r.LoginText(68)
        Dim w As New TdsWriter
        _db = Database.Open(Server.Folder, name)
        If _db Is Nothing Then
            w.Error(New SqlError(4060, "Cannot open database """ & name & """ requested by the login. The login failed.", 11))
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
        Else
            _loginDb = _db.Name
            w.LoginAck(_db.Name)
        End If
        _tds.Send(4, w.ToArray())
        Return _db IsNot Nothing
    End Function

    Private Sub ResetSession()
        _fmtOnly = False : _browse = False
        ' Only the two SET flags and the database are restored, whereas SQL Server's session reset
        ' also drops temporary tables, rolls back open transactions and restores every other SET
        ' option.
        If _db IsNot Nothing AndAlso _db.Name <> _loginDb Then _db.Dispose() : _db = Database.Open(Server.Folder, _loginDb)
    End Sub

    Private Sub Batch(ByVal msg As Byte())
        Dim r As New TdsReader(msg)
        r.SkipHeaders()
        Run(r.Text(CInt(r.BaseStream.Length - r.BaseStream.Position) \ 2), New Dictionary(Of String, Object), False)
    End Sub

    ''' <summary>An RPC: sp_executesql (by name or as procedure 10), its text first, then the
    ''' declarations of its parameters, then their values by name.</summary>
    Private Sub Rpc(ByVal msg As Byte())
        Dim r As New TdsReader(msg)
        r.SkipHeaders()
        Dim n As Integer = r.ReadUInt16()
        Dim proc As String = If(n = &HFFFF, If(r.ReadUInt16() = 10, "sp_executesql", "?"), r.Text(n))
        r.ReadUInt16()
        Dim args As New Dictionary(Of String, Object), values As New List(Of Object)
        Try
            Do While Not r.AtEnd
                Dim pname As String = Nothing
                values.Add(r.Parameter(pname))
                args(pname) = values(values.Count - 1)
            Loop
            ' Any other procedure, even a system one SQL Server has such as sp_prepare, gets error
            ' 2812 here.
            If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then Throw New SqlError(2812, "Could not find stored procedure '" & proc & "'.")
        Catch e As SqlError
            Dim w As New TdsWriter
            w.Error(e)
            w.Done(&HFE, TdsWriter.DoneError, 0, 0)
            _tds.Send(4, w.ToArray())
            Return
        End Try
        Dim fmtOnly As Boolean = _fmtOnly, browse As Boolean = _browse ' SET options changed inside sp_executesql end with it
        Run(CStr(values(0)), args, True)
        _fmtOnly = fmtOnly : _browse = browse
    End Sub

    ''' <summary>Runs the statements of a batch (or of sp_executesql) and sends the reply; the
    ''' first error ends it.</summary>
    Private Sub Run(ByVal text As String, ByVal args As Dictionary(Of String, Object), ByVal rpc As Boolean)
        Dim w As New TdsWriter
        Dim token As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        Dim parts As List(Of String) = TSql.Split(text)
        Try
            For i As Integer = 0 To parts.Count - 1
                Dim status As Integer = If(rpc OrElse i < parts.Count - 1, TdsWriter.DoneMore, 0)
                Dim m As Match = Regex.Match(parts(i), "^SET\s+(\w+)\s+(ON|OFF)\s*$", RegexOptions.IgnoreCase)
                Dim use As Match = Regex.Match(parts(i), "^USE\s+\[?([^\]]+?)\]?$", RegexOptions.IgnoreCase)
                ' Every other statement starting with SET is acknowledged and ignored, such as SET
                ' NOCOUNT ON or a variable assignment like SET @x = 1, while SQL Server applies
                ' it.
                If m.Success OrElse Regex.IsMatch(parts(i), "^SET\s", RegexOptions.IgnoreCase) Then
                    If m.Groups(1).Value.ToUpperInvariant() = "FMTONLY" Then _fmtOnly = m.Groups(2).Value.ToUpperInvariant() = "ON"
                    If m.Groups(1).Value.ToUpperInvariant() = "NO_BROWSETABLE" Then _browse = m.Groups(2).Value.ToUpperInvariant() = "ON"
                    w.Done(token, status, 0, 0)
                ElseIf use.Success Then
                    Dim db As Database = Database.Open(Server.Folder, use.Groups(1).Value)
                    If db Is Nothing Then Throw New SqlError(911, "Database '" & use.Groups(1).Value & "' does not exist. Make sure that the name is entered correctly.")
                    w.EnvChange(1, db.Name, _db.Name)
                    _db.Dispose() : _db = db
                    w.Done(token, status, 0, 0)
                Else
                    _db.Execute(parts(i), args, _fmtOnly, _browse, w, token, status)
                End If
            Next
            If parts.Count = 0 AndAlso Not rpc Then w.Done(&HFD, 0, 0, 0)
            If rpc Then w.ReturnStatus(0) : w.Done(&HFE, 0, 0, 0)
        Catch ex As Exception
            Dim e As SqlError = If(TryCast(ex, SqlError), New SqlError(50000, ex.Message))
            Console.WriteLine(_db.Name & ": error " & e.Number & ": " & e.Message & vbLf & "  in: " & text)
            w.Error(e)
            w.Done(token, TdsWriter.DoneError, 0, 0)
            If rpc Then w.Done(&HFE, TdsWriter.DoneError, 0, 0)
        End Try
        _tds.Send(4, w.ToArray())
    End Sub
End Class
