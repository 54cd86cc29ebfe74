' Part of the stand-in for Microsoft SQL Server: the TDS 7.4 wire format as Mono's
' System.Data.SqlClient writes and reads it (packets, the tokens of a reply, the types of
' parameters and columns).
Imports System.IO
Imports System.Text

''' <summary>Messages in and out over one client's socket.</summary>
Friend Class TdsStream
    Private ReadOnly _s As Stream
    Friend PacketSize As Integer = 4096
    ''' <summary>The last message asked to reset the session (a pooled connection opened again).</summary>
    Friend Reset As Boolean

    Friend Sub New(ByVal s As Stream)
        _s = s
    End Sub

    ''' <summary>One message, joined from its packets; Nothing when the client has gone.</summary>
    Friend Function Read(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream, head(7) As Byte
        Reset = False
        Do
            If Not Fill(head) Then Return Nothing
            type = head(0)
            If (head(1) And &H18) <> 0 Then Reset = True
            Dim data(head(2) * 256 + head(3) - 9) As Byte
            If Not Fill(data) Then Return Nothing
            body.Write(data, 0, data.Length)
            If (head(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function Fill(ByVal buf As Byte()) As Boolean
        Dim n As Integer = 0
        Do While n < buf.Length
            Dim k As Integer = _s.Read(buf, n, buf.Length - n)
            If k <= 0 Then Return False
            n += k
        Loop
        Return True
    End Function

    Friend Sub Send(ByVal type As Byte, ByVal data As Byte())
        Dim pos As Integer = 0, id As Integer = 1, last As Boolean
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, data.Length - pos)
            last = pos + n = data.Length
            Dim packet(n + 7) As Byte
            packet(0) = type : packet(1) = CByte(If(last, 1, 0)) : packet(2) = CByte((n + 8) >> 8) : packet(3) = CByte((n + 8) And 255) : packet(6) = CByte(id And 255)
            Array.Copy(data, pos, packet, 8, n)
            _s.Write(packet, 0, packet.Length)
            pos += n : id += 1
        Loop Until last
        _s.Flush()
    End Sub
End Class

''' <summary>Reads the client's messages: LOGIN7 fields, ALL_HEADERS, RPC parameters.</summary>
Friend Class TdsReader
    Inherits BinaryReader

    Friend Sub New(ByVal data As Byte())
        MyBase.New(New MemoryStream(data), Encoding.Unicode)
    End Sub

    Friend ReadOnly Property AtEnd As Boolean
        Get
            Return BaseStream.Position >= BaseStream.Length
        End Get
    End Property

    ''' <summary>Skips ALL_HEADERS (transaction descriptor and the like) at the start of a batch or RPC.</summary>
    Friend Sub SkipHeaders()
        BaseStream.Position = ReadInt32()
    End Sub

    Friend Function Text(ByVal chars As Integer) As String
        Return Encoding.Unicode.GetString(ReadBytes(chars * 2))
    End Function

    ''' <summary>A LOGIN7 string given by its offset and length in characters at position pos.</summary>
    Friend Function LoginText(ByVal pos As Integer) As String
        BaseStream.Position = pos
        Dim offset As Integer = ReadUInt16(), chars As Integer = ReadUInt16()
        BaseStream.Position = offset
        Return Text(chars)
    End Function

    ''' <summary>One RPC parameter: its name (without @, lower case) and its value.</summary>
    Friend Function Parameter(ByRef name As String) As Object
        name = Text(ReadByte()).TrimStart("@"c).ToLowerInvariant()
        ReadByte() ' status flags
        Dim type As Byte = ReadByte(), size As Integer = 0, scale As Integer = 0
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' intN, bitN, floatN, moneyN, datetimeN, uniqueidentifier
                size = ReadByte()
            Case &H6A, &H6C ' decimal, numeric
                size = ReadByte() : ReadByte() : scale = ReadByte()
            Case &HE7, &HA7, &HEF, &HAF ' nvarchar, varchar, nchar, char
                size = ReadUInt16() : ReadBytes(5)
            Case &HA5, &HAD ' varbinary, binary
                size = ReadUInt16()
            Case &H63, &H23 ' ntext, text
                ReadInt32() : ReadBytes(5)
            Case &H22 ' image
                ReadInt32()
            Case Else
                Throw New SqlError(8016, "The parameter @" & name & " has a type (0x" & Hex(type) & ") the stand-in does not read.")
        End Select
        Dim data As Byte()
        If size = &HFFFF Then
            data = Plp()
        ElseIf type = &H63 OrElse type = &H23 OrElse type = &H22 Then
            Dim n As Integer = ReadInt32()
            data = If(n < 0, Nothing, ReadBytes(n))
        ElseIf type >= &HA5 Then
            Dim n As Integer = ReadUInt16()
            data = If(n = &HFFFF, Nothing, ReadBytes(n))
        Else
            Dim n As Integer = ReadByte()
            data = If(n = 0, Nothing, ReadBytes(n))
        End If
        If data Is Nothing Then Return DBNull.Value
        Select Case type
            Case &H26
                Select Case data.Length
                    Case 1 : Return CInt(data(0))
                    Case 2 : Return CInt(BitConverter.ToInt16(data, 0))
                    Case 4 : Return BitConverter.ToInt32(data, 0)
                    Case Else : Return BitConverter.ToInt64(data, 0)
                End Select
            Case &H68 : Return data(0) <> 0
            Case &H6D : Return If(data.Length = 4, CDbl(BitConverter.ToSingle(data, 0)), BitConverter.ToDouble(data, 0))
            Case &H6E
                Dim v As Long = If(data.Length = 4, BitConverter.ToInt32(data, 0), (CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4))
                Return v / 10000.0
            Case &H6F
                Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) * 10 / 3.0))
            Case &H24 : Return New Guid(data).ToString()
            Case &H6A, &H6C
                Dim m As Decimal = 0
                For i As Integer = data.Length - 1 To 1 Step -1
                    m = m * 256 + data(i)
                Next
                Return CDbl(If(data(0) = 1, m, -m) / CDec(10 ^ scale))
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
            Case &HA7, &HAF, &H23 : Return Encoding.GetEncoding(1251).GetString(data)
            Case Else : Return data
        End Select
    End Function

    ''' <summary>A value of a (max) type: total length, then chunks up to an empty one.</summary>
    Private Function Plp() As Byte()
        If ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = ReadInt32()
            If n = 0 Then Return ms.ToArray()
            ms.Write(ReadBytes(n), 0, n)
        Loop
    End Function
End Class

''' <summary>The kinds of column the stand-in sends.</summary>
Friend Enum ColType
    Int
    BigInt
    Float
    Bit
    DateTime
    NVarChar
    NVarCharMax
    VarBinaryMax
End Enum

''' <summary>One result column, with what browse mode (SqlCommandBuilder) needs to know of it.</summary>
Friend Class Column
    Friend Name As String
    Friend Type As ColType
    Friend Size As Integer
    Friend Nullable As Boolean = True
    Friend Table As String
    Friend BaseName As String
    Friend IsKey As Boolean
    Friend IsIdentity As Boolean
End Class

''' <summary>Builds a reply: the token stream SqlClient reads.</summary>
Friend Class TdsWriter
    Inherits BinaryWriter

    ''' <summary>Cyrillic_General_CI_AS: LCID 0x419, ignore case, kana and width.</summary>
    Private Shared ReadOnly Collation As Byte() = {&H19, &H4, &HD0, &H0, &H0}
    Friend Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20

    Friend Sub New()
        MyBase.New(New MemoryStream, Encoding.Unicode)
    End Sub

    Friend Function ToArray() As Byte()
        Return DirectCast(BaseStream, MemoryStream).ToArray()
    End Function

    Friend Sub BText(ByVal s As String)
        Write(CByte(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Friend Sub UsText(ByVal s As String)
        Write(CUShort(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>ENVCHANGE of the database (1) or the packet size (4).</summary>
    Friend Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Write(CByte(&HE3)) : Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        Write(type) : BText(newValue) : BText(oldValue)
    End Sub

    ''' <summary>The reply to LOGIN7: collation, packet size, LOGINACK (TDS 7.4) and DONE.</summary>
    Friend Sub LoginAck(ByVal db As String)
        EnvChange(1, db, "master")
        Write(CByte(&HE3)) : Write(CUShort(8)) : Write(CByte(7)) : Write(CByte(5)) : Write(Collation) : Write(CByte(0))
        EnvChange(4, "4096", "4096")
        Const prog As String = "SQL Server stand-in"
        Write(CByte(&HAD)) : Write(CUShort(10 + 2 * prog.Length))
        Write(CByte(1)) : Write(New Byte() {&H74, 0, 0, 4}) : BText(prog) : Write(New Byte() {11, 0, 12, 56})
        Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    Friend Sub Done(ByVal token As Byte, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        Write(token) : Write(CUShort(status)) : Write(CUShort(curCmd)) : Write(count)
    End Sub

    Friend Sub ReturnStatus(ByVal value As Integer)
        Write(CByte(&H79)) : Write(value)
    End Sub

    Friend Sub [Error](ByVal e As SqlError)
        Dim msg As String = If(e.Message.Length > 2000, e.Message.Substring(0, 2000), e.Message)
        Const server As String = "127.0.0.1"
        Write(CByte(&HAA)) : Write(CUShort(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 2 * server.Length + 1 + 4))
        Write(e.Number) : Write(CByte(1)) : Write(CByte(e.Severity)) : UsText(msg) : BText(server) : BText("") : Write(1)
    End Sub

    ''' <summary>COLMETADATA (a NOT NULL number, bit or date has the fixed type, as SQL Server sends it:
    ''' SqlClient reads no length byte for it then); in browse mode TABNAME and COLINFO follow, which give SqlCommandBuilder
    ''' each column's base table, base name and key.</summary>
    Friend Sub Metadata(ByVal cols As List(Of Column), ByVal browse As Boolean)
        Write(CByte(&H81)) : Write(CUShort(cols.Count))
        For Each c As Column In cols
            Write(0)
            Write(CUShort(If(c.Nullable, 1, 0) Or If(c.Table Is Nothing, 0, 8) Or If(c.IsIdentity, &H10, 0)))
            Select Case c.Type
                Case ColType.Int : If c.Nullable Then Write(CByte(&H26)) : Write(CByte(4)) Else Write(CByte(&H38))
                Case ColType.BigInt : If c.Nullable Then Write(CByte(&H26)) : Write(CByte(8)) Else Write(CByte(&H7F))
                Case ColType.Float : If c.Nullable Then Write(CByte(&H6D)) : Write(CByte(8)) Else Write(CByte(&H3E))
                Case ColType.Bit : If c.Nullable Then Write(CByte(&H68)) : Write(CByte(1)) Else Write(CByte(&H32))
                Case ColType.DateTime : If c.Nullable Then Write(CByte(&H6F)) : Write(CByte(8)) Else Write(CByte(&H3D))
                Case ColType.NVarChar : Write(CByte(&HE7)) : Write(CUShort(c.Size * 2)) : Write(Collation)
                Case ColType.NVarCharMax : Write(CByte(&HE7)) : Write(CUShort(&HFFFF)) : Write(Collation)
                Case ColType.VarBinaryMax : Write(CByte(&HA5)) : Write(CUShort(&HFFFF))
            End Select
            BText(c.Name)
        Next
        If Not browse Then Return
        Dim tables As New List(Of String)
        For Each c As Column In cols
            If c.Table IsNot Nothing AndAlso Not tables.Contains(c.Table) Then tables.Add(c.Table)
        Next
        Dim size As Integer = 0
        For Each t As String In tables : size += 3 + 2 * t.Length : Next
        Write(CByte(&HA4)) : Write(CUShort(size))
        For Each t As String In tables : Write(CByte(1)) : UsText(t) : Next
        Dim info As New MemoryStream
        For i As Integer = 0 To cols.Count - 1
            Dim c As Column = cols(i), status As Integer = If(c.Table Is Nothing, 4, 0) Or If(c.IsKey, 8, 0)
            Dim other As Boolean = c.Table IsNot Nothing AndAlso c.BaseName <> c.Name
            info.WriteByte(CByte(i + 1)) : info.WriteByte(CByte(tables.IndexOf(c.Table) + 1)) : info.WriteByte(CByte(status Or If(other, &H20, 0)))
            If other Then
                info.WriteByte(CByte(c.BaseName.Length))
                info.Write(Encoding.Unicode.GetBytes(c.BaseName), 0, 2 * c.BaseName.Length)
            End If
        Next
        Write(CByte(&HA5)) : Write(CUShort(info.Length)) : Write(info.ToArray())
    End Sub

    ''' <summary>The length byte of a nullable column's value; a NOT NULL one has a fixed type and none.</summary>
    Private Sub Lead(ByVal c As Column, ByVal size As Byte)
        If c.Nullable Then Write(size)
    End Sub

    Friend Sub Row(ByVal cols As List(Of Column), ByVal values As Object())
        Write(CByte(&HD1))
        For i As Integer = 0 To cols.Count - 1
            Dim v As Object = values(i), isNull As Boolean = v Is Nothing OrElse IsDBNull(v)
            Select Case cols(i).Type
                Case ColType.Int : If isNull Then Write(CByte(0)) Else Lead(cols(i), 4) : Write(CInt(v))
                Case ColType.BigInt : If isNull Then Write(CByte(0)) Else Lead(cols(i), 8) : Write(CLng(v))
                Case ColType.Float : If isNull Then Write(CByte(0)) Else Lead(cols(i), 8) : Write(CDbl(v))
                Case ColType.Bit : If isNull Then Write(CByte(0)) Else Lead(cols(i), 1) : Write(CByte(If(CBool(v), 1, 0)))
                Case ColType.DateTime
                    If isNull Then
                        Write(CByte(0))
                    Else
                        Dim d As Date = CDate(v), days As Integer = CInt((d.Date - New Date(1900, 1, 1)).TotalDays)
                        Lead(cols(i), 8) : Write(days) : Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                    End If
                Case ColType.NVarChar
                    If isNull Then Write(CUShort(&HFFFF)) Else Write(CUShort(2 * CStr(v).Length)) : Write(Encoding.Unicode.GetBytes(CStr(v)))
                Case Else
                    If isNull Then
                        Write(ULong.MaxValue)
                    Else
                        Dim b As Byte() = If(cols(i).Type = ColType.VarBinaryMax, DirectCast(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                        Write(CULng(b.Length))
                        If b.Length > 0 Then Write(b.Length) : Write(b)
                        Write(0)
                    End If
            End Select
        Next
    End Sub
End Class

''' <summary>An error as SQL Server numbers it (2627 duplicate key, 208 unknown table...).</summary>
Friend Class SqlError
    Inherits Exception
    Friend ReadOnly Number As Integer
    Friend ReadOnly Severity As Integer

    Friend Sub New(ByVal number As Integer, ByVal message As String, Optional ByVal severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class
