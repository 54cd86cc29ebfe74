' Stand-in for Microsoft Access's automation server (ProgId "Access.Application"), with the members
' frmCompression calls: CompactRepair writes a compacted copy of the database, an SQLite file here
' (stubs/OleDb), with VACUUM INTO; Quit has no process to end.
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

<ProgId("Access.Application")>
Public Class AccessApplication
    Public Function CompactRepair(ByVal SourceFile As String, ByVal DestinationFile As String, Optional ByVal LogFile As Boolean = False) As Boolean
        Dim b As New SqliteConnectionStringBuilder()
        b.DataSource = OfficeBook.Local(SourceFile)
        b.FailIfMissing = True
        b.Pooling = False
        Using c As New SqliteConnection(b.ConnectionString)
            c.Open()
            Using cmd As New SqliteCommand("VACUUM INTO @dst", c)
                cmd.Parameters.AddWithValue("@dst", OfficeBook.Local(DestinationFile))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return True
    End Function

    Public Sub Quit()
    End Sub
End Class
