' Stand-in for Microsoft SQL Server (not SQL Server itself): one client connection, message by message
' (prelogin, login, SQL batch, RPC, transaction manager requests, attention).
Imports System.Net.Sockets

Class Session
    Private ReadOnly client As TcpClient
    Private ReadOnly tds As TdsChannel
    Private db As Backend
    Private txCount As Long

    Sub New(client As TcpClient)
        Me.client = client
        tds = New TdsChannel(client.GetStream())
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = tds.ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' RESETCONNECTION: a pooled connection starts over, so an open transaction rolls back
                If (status And &H8) <> 0 AndAlso db IsNot Nothing AndAlso db.Tx IsNot Nothing Then
                    ' Only an open transaction is rolled back here on a connection reset; SQL
                    ' Server's reset also clears other session state, such as temporary tables and
                    ' SET options.
                    Try
                        db.Rollback()
                    Catch
                    End Try
                End If
                Dim w As New TdsWriter()
                Select Case type
                    Case 18 : PreLogin(w)
                    Case 16
                        If Not Login(msg, w) Then tds.WriteMessage(4, w.Finish()) : Exit Do
                    Case 1
                        Dim r As New TdsReader(msg)
                        r.SkipAllHeaders()
                        db.RunBatch(w, Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos))
                    Case 3 : Rpc(msg, w)
                    Case 14 : TransactionManager(msg, w)
                    Case 6 : w.Done(&HFD, TdsWriter.DoneAttn, 0, 0)
                    Case Else
                        w.Error(50000, 16, "TDS packet type " & type & " is not supported by the SQL Server stand-in.")
                        w.Done(&HFD, TdsWriter.DoneError, 0, 0)
                End Select
                tds.WriteMessage(4, w.Finish())
            Loop
        Catch ex As Exception
            Console.WriteLine(Now.ToString("HH:mm:ss") & " connection ended: " & ex.Message)
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>Answers with version 12.0 and "encryption not supported", so nothing is encrypted.</summary>
    Private Sub PreLogin(w As TdsWriter)
        Dim data As Byte()() = {New Byte() {12, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim offset = data.Length * 5 + 1
        For i = 0 To data.Length - 1
            w.U8(i) : w.U8(offset >> 8) : w.U8(offset And 255) : w.U8(0) : w.U8(data(i).Length)
            offset += data(i).Length
        Next
        w.U8(&HFF)
        For Each d In data : w.Raw(d) : Next
    End Sub

    ''' <summary>LOGIN7: the login's user and password open PostgreSQL; its database names the PostgreSQL database.</summary>
    Private Function Login(m As Byte(), w As TdsWriter) As Boolean
        Dim str = Function(at As Integer) As String
                      Dim off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2)
                      Return Encoding.Unicode.GetString(m, off, len * 2)
                  End Function
        Dim packetSize = BitConverter.ToInt32(m, 8)
        Dim user = str(40)
        Dim pwOff = BitConverter.ToUInt16(m, 44), pwLen = BitConverter.ToUInt16(m, 46)
        Dim pw(pwLen * 2 - 1) As Byte
        For i = 0 To pw.Length - 1
            Dim b = m(pwOff + i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And 255)
        Next
        Dim password = Encoding.Unicode.GetString(pw)
        Dim database = str(68)
        ' An empty database name falls back to the user name in this stub, while SQL Server uses
        ' the login's default database.
        If database = "" Then database = user
        Try
            db = New Backend(user, password, database)
        Catch ex As Exception
            Console.WriteLine(Now.ToString("HH:mm:ss") & " login failed for " & user & ": " & Backend.MessageOf(ex))
            ' The message text here comes from the backend; SQL Server sends its own fixed "Login
            ' failed for user" text with error 18456.
            w.Error(18456, 14, Backend.MessageOf(ex))
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
            Return False
        End Try
        Console.WriteLine(Now.ToString("HH:mm:ss") & " login " & user & " to " & database)
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        w.EnvChange(1, database, "master")
        w.EnvChangeBytes(7, TdsWriter.Collation, New Byte() {})
        w.LoginAck()
        w.EnvChange(4, packetSize.ToString(), tds.PacketSize.ToString())
        w.Done(&HFD, 0, 0, 0)
        tds.PacketSize = packetSize
        Return True
    End Function

    ''' <summary>RPC: sp_executesql (procedure id 10) or a procedure by name, with its parameters.</summary>
    Private Sub Rpc(m As Byte(), w As TdsWriter)
        Dim r As New TdsReader(m)
        r.SkipAllHeaders()
        Dim nameLen = r.U16()
        Dim name As String
        If nameLen = &HFFFF Then
            Dim id = r.U16()
            ' Only id 10 gets a name in this stub; SQL Server maps the other well-known ids, such
            ' as sp_prepexec, to their system procedures, but here they go on as "procedure #n".
            name = If(id = 10, "sp_executesql", "procedure #" & id)
        Else
            name = r.Unicode(nameLen)
        End If
        r.U16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        Try
            While Not r.AtEnd AndAlso r.Buf(r.Pos) <> &HFF AndAlso r.Buf(r.Pos) <> &H80
                Dim pname = r.BVarChar()
                ' The parameter status flags are read and dropped, so this stub never learns which
                ' parameters are output ones, unlike SQL Server, which sends their values back.
                r.U8()
                values.Add(New KeyValuePair(Of String, Object)(pname, r.ParamValue()))
            End While
        Catch ex As Exception
            w.Error(50000, 16, ex.Message)
            w.Done(&HFE, TdsWriter.DoneError, 0, 0)
            Return
        End Try
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            db.RunExecuteSql(w, values)
        Else
            db.RunProcedure(w, name, values)
        End If
    End Sub

    ''' <summary>Transaction manager request: begin, commit, rollback, save; the descriptor goes back in ENVCHANGE.</summary>
    Private Sub TransactionManager(m As Byte(), w As TdsWriter)
        Dim r As New TdsReader(m)
        r.SkipAllHeaders()
        Dim req = r.U16()
        Dim descriptor = BitConverter.GetBytes(txCount)
        Try
            Select Case req
                Case 5 ' begin
                    db.Begin()
                    txCount += 1
                    w.EnvChangeBytes(8, BitConverter.GetBytes(txCount), New Byte() {})
                Case 7, 8 ' commit, rollback
                    Dim savepoint = If(r.AtEnd, "", r.BVarChar())
                    Dim flags = If(r.AtEnd, 0, r.U8())
                    If req = 8 AndAlso savepoint <> "" Then
                        db.Rollback(savepoint)
                    Else
                        If req = 7 Then db.Commit() Else db.Rollback()
                        w.EnvChangeBytes(If(req = 7, 9, 10), New Byte() {}, descriptor)
                        If (flags And 1) <> 0 Then
                            db.Begin()
                            txCount += 1
                            w.EnvChangeBytes(8, BitConverter.GetBytes(txCount), New Byte() {})
                        End If
                    End If
                Case 9 ' save
                    db.Tx.Save(r.BVarChar())
                Case Else
                    Throw New NotSupportedException("Transaction manager request " & req & " is not supported by the SQL Server stand-in.")
            End Select
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            w.Error(50000, 16, Backend.MessageOf(ex))
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
        End Try
    End Sub
End Class
