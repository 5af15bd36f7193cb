' Stand-in for Microsoft SQL Server (not SQL Server itself): the parts of the TDS 7.4 wire format
' that System.Data.SqlClient sends and expects (packets, tokens, parameter values).
Imports System.Numerics

''' <summary>Reads and writes TDS messages (one or more packets each) on a stream.</summary>
Class TdsChannel
    Private ReadOnly s As Stream
    Public PacketSize As Integer = 4096
    Private packetId As Byte

    Sub New(s As Stream)
        Me.s = s
    End Sub

    ''' <summary>Returns the payload of the next message, or Nothing when the client has gone.</summary>
    Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream()
        Dim first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len = h(2) * 256 + h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = s.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Sub WriteMessage(type As Byte, data As Byte())
        Dim room = PacketSize - 8
        Dim pos = 0
        Do
            Dim n = Math.Min(room, data.Length - pos)
            Dim last = pos + n >= data.Length
            ' Bytes 4 and 5 are the SPID, always 0 here, while SQL Server puts the session's
            ' process id there.
            Dim h As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, packetId, 0}
            packetId = CByte((packetId + 1) And 255)
            s.Write(h, 0, 8)
            s.Write(data, pos, n)
            pos += n
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub
End Class

''' <summary>Reads little-endian TDS fields from a message payload.</summary>
Class TdsReader
    Public ReadOnly Buf As Byte()
    Public Pos As Integer

    Sub New(buf As Byte())
        Me.Buf = buf
    End Sub

    ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Buf.Length
        End Get
    End Property

    Function U8() As Integer
        Pos += 1
        Return Buf(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2
        Return Buf(Pos - 2) Or (CInt(Buf(Pos - 1)) << 8)
    End Function
    Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Buf, Pos - 4)
    End Function
    Function U64() As ULong
        Pos += 8
        Return BitConverter.ToUInt64(Buf, Pos - 8)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Buf, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Function Unicode(chars As Integer) As String
        Dim t = Encoding.Unicode.GetString(Buf, Pos, chars * 2)
        Pos += chars * 2
        Return t
    End Function
    Function BVarChar() As String
        Return Unicode(U8())
    End Function

    ''' <summary>Skips ALL_HEADERS (transaction descriptor etc.) at the start of a batch, RPC or TM request.</summary>
    Sub SkipAllHeaders()
        Dim total = BitConverter.ToInt32(Buf, Pos)
        If total >= 4 AndAlso total <= Buf.Length - Pos Then Pos += total
    End Sub

    ''' <summary>Reads a PLP (MAX type) value: Nothing for NULL.</summary>
    Function Plp() As Byte()
        Dim total = U64()
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Buf, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads one RPC parameter's TYPE_INFO and value; returns the value as String, Byte(), or DBNull.</summary>
    Function ParamValue() As Object
        Dim t = U8()
        Select Case t
            Case &H1F : Return DBNull.Value                            ' NULLTYPE
            Case &H30 : Return U8().ToString()                           ' tinyint
            Case &H32 : Return U8().ToString()                           ' bit
            Case &H34 : Return CShort(U16()).ToString()                  ' smallint
            Case &H38 : Return I32().ToString()                          ' int
            Case &H7F : Return CLng(U64()).ToString()                    ' bigint
            Case &H3E : Pos += 8 : Return BitConverter.ToDouble(Buf, Pos - 8).ToString("R", Globalization.CultureInfo.InvariantCulture)
            Case &H3D : Return DateText(Bytes(8))                        ' datetime
            Case &H26, &H68, &H6D, &H6E, &H6F                            ' INTN BITN FLTN MONEYN DATETIMN
                U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                Select Case t
                    Case &H26 : Return If(n = 1, b(0), If(n = 2, BitConverter.ToInt16(b, 0), If(n = 4, BitConverter.ToInt32(b, 0), BitConverter.ToInt64(b, 0)))).ToString()
                    Case &H68 : Return b(0).ToString()
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0)).ToString("R", Globalization.CultureInfo.InvariantCulture)
                    Case &H6E
                        Dim v = If(n = 4, CLng(BitConverter.ToInt32(b, 0)), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
                        Return (v / 10000D).ToString(Globalization.CultureInfo.InvariantCulture)
                    Case Else : Return DateText(b)
                End Select
            Case &H6A, &H6C                                              ' DECIMALN NUMERICN
                U8()
                U8()
                Dim scale = U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim sign = U8()
                Dim mag = New BigInteger(Bytes(n - 1).Concat({CByte(0)}).ToArray())
                Dim txt = mag.ToString().PadLeft(scale + 1, "0"c)
                If scale > 0 Then txt = txt.Insert(txt.Length - scale, ".")
                Return If(sign = 0, "-", "") & txt
            Case &H28                                                    ' date
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(3)
                Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)).ToString("yyyy-MM-dd")
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF                      ' var/char/binary with USHORT length
                Dim max = U16()
                ' The five collation bytes are skipped, so varchar and char text is always decoded
                ' with the fixed ANSI encoding below, whatever collation the client sends; SQL
                ' Server uses the collation it is given.
                If t <> &HA5 AndAlso t <> &HAD Then Pos += 5         ' collation
                Dim b As Byte()
                If max = &HFFFF Then
                    b = Plp()
                Else
                    Dim n = U16()
                    b = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If t = &HA5 OrElse t = &HAD Then Return b
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(b)
                Return AnsiEncoding.GetString(b)
            Case &H22, &H23, &H63                                        ' image text ntext
                I32()
                If t <> &H22 Then Pos += 5
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Dim b = Bytes(n)
                If t = &H22 Then Return b
                Return If(t = &H63, Encoding.Unicode.GetString(b), AnsiEncoding.GetString(b))
            Case Else
                ' Types not listed here, among them uniqueidentifier, time, datetime2 and
                ' datetimeoffset, raise an error in this stub, while SQL Server accepts them.
                Throw New NotSupportedException("parameter type 0x" & t.ToString("X2") & " is not supported by the SQL Server stand-in")
        End Select
    End Function

    Private Shared Function DateText(b As Byte()) As String
        Dim d As DateTime
        If b.Length = 4 Then
            d = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
        Else
            d = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
        End If
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Code page of the collation announced at login (SQL_Latin1_General_CP1_CI_AS).</summary>
    Shared ReadOnly AnsiEncoding As Encoding = GetAnsi()
    Private Shared Function GetAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.GetEncoding(28591)
        End Try
    End Function
End Class

''' <summary>Builds the token stream of one server response.</summary>
Class TdsWriter
    Public ReadOnly Ms As New MemoryStream()
    Private lastDone As Integer = -1
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS

    Sub U8(v As Integer)
        Ms.WriteByte(CByte(v And 255))
    End Sub
    Sub U16(v As Integer)
        U8(v) : U8(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Raw(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Raw(BitConverter.GetBytes(v))
    End Sub
    Sub Raw(b As Byte())
        Ms.Write(b, 0, b.Length)
    End Sub
    Sub BVarChar(t As String)
        U8(t.Length) : Raw(Encoding.Unicode.GetBytes(t))
    End Sub
    Sub UsVarChar(t As String)
        U16(t.Length) : Raw(Encoding.Unicode.GetBytes(t))
    End Sub

    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim b As New TdsWriter()
        b.U8(type) : b.BVarChar(newValue) : b.BVarChar(oldValue)
        U8(&HE3) : U16(CInt(b.Ms.Length)) : Raw(b.Ms.ToArray())
    End Sub
    Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        U8(&HE3) : U16(3 + newValue.Length + oldValue.Length) : U8(type)
        U8(newValue.Length) : Raw(newValue) : U8(oldValue.Length) : Raw(oldValue)
    End Sub

    Sub LoginAck()
        ' The LOGINACK name and version are fixed in this stub, whereas SQL Server reports its own
        ' product name and build.
        Dim name = "SqlServerStandIn"
        U8(&HAD) : U16(1 + 4 + 1 + name.Length * 2 + 4)
        U8(1) : Raw({&H74, 0, 0, 4}) : BVarChar(name) : Raw({12, 0, 7, &HD0})
    End Sub

    Sub [Error](number As Integer, cls As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        ' Server name, an empty procedure name and line number 1 are fixed in this stub, while SQL
        ' Server fills in its instance name, the procedure and the real line of the error.
        Dim server = "127.0.0.1"
        U8(&HAA) : U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        I32(number) : U8(1) : U8(cls) : UsVarChar(message) : BVarChar(server) : BVarChar("") : I32(1)
    End Sub

    Public Const DoneMore = 1, DoneError = 2, DoneCount = &H10, DoneAttn = &H20
    ''' <summary>Writes DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF); each is marked "more" until Finish clears the last one.</summary>
    Sub Done(token As Integer, status As Integer, curCmd As Integer, rows As Long)
        U8(token)
        lastDone = CInt(Ms.Length)
        U16(status Or DoneMore) : U16(curCmd) : I64(rows)
    End Sub
    Sub ReturnStatus(v As Integer)
        U8(&H79) : I32(v)
    End Sub

    ''' <summary>Ends the response: the last DONE token loses its "more" bit.</summary>
    Function Finish() As Byte()
        Dim b = Ms.ToArray()
        If lastDone >= 0 Then b(lastDone) = CByte(b(lastDone) And &HFE)
        Return b
    End Function
End Class
