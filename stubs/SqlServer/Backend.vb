' Stand-in for Microsoft SQL Server (not SQL Server itself): runs each T-SQL statement, rewritten, on
' PostgreSQL through Npgsql and turns the results into TDS tokens (COLMETADATA, ROW, DONE, ERROR).
Imports System.Numerics
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

''' <summary>A parameter value on its way to PostgreSQL: text (or bytes) whose type PostgreSQL infers.</summary>
Class PgArg
    Public PgName As String
    Public Value As Object      ' String, Byte() or DBNull
End Class

Class Backend
    Implements IDisposable

    Public Shared PgHost As String = If(Environment.GetEnvironmentVariable("PGHOST_STANDIN"), "127.0.0.1")
    Public Shared PgPort As Integer = CInt(If(Environment.GetEnvironmentVariable("PGPORT"), "5432"))
    Public Shared Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "1"

    Public ReadOnly Conn As NpgsqlConnection
    Public Tx As NpgsqlTransaction
    Public ReadOnly Database As String
    ''' <summary>The message of the last failed request (used by --load).</summary>
    Public LastError As String

    Sub New(user As String, password As String, database As String)
        Me.Database = database.ToLowerInvariant()
        Dim b As New NpgsqlConnectionStringBuilder With {.Host = PgHost, .Port = PgPort, .Username = user, .Password = password,
            .Database = Me.Database, .Pooling = False, .Enlist = False}
        Conn = New NpgsqlConnection(b.ConnectionString)
        Conn.Open()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Try
            Conn.Dispose()     ' an open transaction rolls back with the connection
        Catch
        End Try
    End Sub

    Shared Function MessageOf(ex As Exception) As String
        Dim pg = TryCast(ex, PostgresException)
        If pg IsNot Nothing Then Return pg.MessageText
        If TypeOf ex Is Reflection.TargetInvocationException AndAlso ex.InnerException IsNot Nothing Then Return MessageOf(ex.InnerException)
        Return ex.Message
    End Function

    ' ---------------------------------------------------------------- transactions

    Sub Begin()
        ' A nested BEGIN TRANSACTION throws here, whereas SQL Server accepts it and only raises
        ' @@TRANCOUNT.
        If Tx IsNot Nothing Then Throw New InvalidOperationException("A transaction is already open on this connection.")
        Tx = Conn.BeginTransaction()
    End Sub
    Sub Commit()
        If Tx Is Nothing Then Throw New InvalidOperationException("The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Dim t = Tx
        Tx = Nothing
        t.Commit()
    End Sub
    Sub Rollback(Optional savepoint As String = "")
        ' With no open transaction this returns silently, whereas SQL Server raises an error
        ' because the ROLLBACK has no matching BEGIN TRANSACTION.
        If Tx Is Nothing Then Return
        If savepoint <> "" Then Tx.Rollback(savepoint) : Return
        Dim t = Tx
        Tx = Nothing
        t.Rollback()
    End Sub

    ''' <summary>Runs one request; on failure undoes its statements (savepoint, or its own transaction) and
    ''' ends it with an ERROR token carrying the database's message. A failure leaves an outer transaction usable.</summary>
    Function Request(w As TdsWriter, body As Action, doneToken As Integer, ownTransaction As Boolean) As Boolean
        Dim own As NpgsqlTransaction = Nothing
        Try
            If Tx IsNot Nothing Then
                Tx.Save("standin_request")
            ElseIf ownTransaction Then
                own = Conn.BeginTransaction()
                Tx = own
            End If
            body()
            If own IsNot Nothing Then
                Tx = Nothing
                own.Commit()
            ElseIf Tx IsNot Nothing Then
                Tx.Release("standin_request")
            End If
            Return True
        Catch ex As Exception
            If Trace Then Console.WriteLine("  error: " & ex.ToString())
            Try
                If own IsNot Nothing Then
                    Tx = Nothing
                    own.Rollback()
                ElseIf Tx IsNot Nothing AndAlso Conn.State = ConnectionState.Open Then
                    Tx.Rollback("standin_request")
                End If
            Catch
            End Try
            LastError = MessageOf(ex)
            ' Every failure goes out as error 50000 at severity 16 carrying the PostgreSQL
            ' message, whereas SQL Server sends each error's own number and severity.
            w.Error(50000, 16, LastError)
            w.Done(doneToken, TdsWriter.DoneError, 0, 0)
            Return False
        End Try
    End Function

    ' ---------------------------------------------------------------- statements

    ''' <summary>Runs one T-SQL statement: stored-procedure and function definitions are kept/converted,
    ''' session settings are accepted, everything else is rewritten and run.</summary>
    Sub RunTsql(w As TdsWriter, tsql As String, ctx As RewriteContext, args As Dictionary(Of String, PgArg),
                names As Dictionary(Of String, String), doneToken As Integer)
        Dim t = Rewriter.Tokenize(tsql)
        Dim first = Rewriter.FirstWords(t, Rewriter.NextSig(t, -1), 4)
        Dim w1 = first.Split(" "c)(0)
        If w1 = "" OrElse w1 = "use" OrElse w1 = "print" OrElse w1 = "go" OrElse
           (w1 = "set" AndAlso Regex.IsMatch(first, "^set (nocount|ansi_\w+|quoted_identifier|xact_abort|dateformat|arithabort|concat_null_yields_null|language|datefirst)")) OrElse
           first = "return" Then
            ' USE, PRINT, GO, the listed SET options and a bare RETURN get only a DONE token here,
            ' whereas SQL Server switches the database for USE and sends PRINT text as an INFO
            ' message.
            w.Done(doneToken, 0, 0, 0)
            Return
        End If
        If Regex.IsMatch(first, "^(create|alter|create or alter) proc") Then
            Procedures.Store(Me, tsql)
            w.Done(doneToken, 0, 0, 0)
            Return
        End If
        If Regex.IsMatch(first, "^drop proc") Then
            Procedures.Drop(Me, tsql)
            w.Done(doneToken, 0, 0, 0)
            Return
        End If
        Dim pg As String
        If Regex.IsMatch(first, "^(create|alter|create or alter) function") Then
            pg = Procedures.FunctionToPg(Me, tsql)
        Else
            If tsql.Contains("+") Then ColumnKinds(ctx)
            ctx.UsedParams.Clear()
            pg = Rewriter.Rewrite(tsql, ctx)
        End If
        Exec(w, pg, ctx, args, names, doneToken, w1)
        If first.StartsWith("create table") Then Procedures.RememberNames(Me, tsql)
    End Sub

    Private Sub Exec(w As TdsWriter, pg As String, ctx As RewriteContext, args As Dictionary(Of String, PgArg),
                     names As Dictionary(Of String, String), doneToken As Integer, verb As String)
        If Trace Then Console.WriteLine("  pg: " & pg)
        Using cmd As New NpgsqlCommand(pg, Conn, Tx)
            If args IsNot Nothing Then
                For Each u In ctx.UsedParams
                    Dim a = args(u)
                    If Not cmd.Parameters.Contains(a.PgName) Then
                        If TypeOf a.Value Is Byte() Then
                            cmd.Parameters.Add(New NpgsqlParameter(a.PgName, NpgsqlDbType.Bytea) With {.Value = a.Value})
                        Else
                            cmd.Parameters.Add(New NpgsqlParameter(a.PgName, NpgsqlDbType.Unknown) With {.Value = a.Value})
                        End If
                    End If
                Next
            End If
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount > 0 Then
                    Dim n = WriteResultSet(w, rd, names)
                    w.Done(doneToken, TdsWriter.DoneCount, &HC1, n)
                Else
                    rd.Close()
                    Dim cur = If(verb = "insert", &HC3, If(verb = "update", &HC5, If(verb = "delete", &HC4, 0)))
                    If cur <> 0 Then w.Done(doneToken, TdsWriter.DoneCount, cur, Math.Max(rd.RecordsAffected, 0)) Else w.Done(doneToken, 0, 0, 0)
                End If
            End Using
        End Using
    End Sub

    ' ---------------------------------------------------------------- results

    Private Enum Col
        Int
        BigInt
        Dec
        Float
        DateTime
        Bit
        Image
        Text
        TextMax
    End Enum

    ''' <summary>Writes COLMETADATA and one ROW per row; column names keep the spelling of the query text.</summary>
    Private Function WriteResultSet(w As TdsWriter, rd As NpgsqlDataReader, names As Dictionary(Of String, String)) As Integer
        Dim n = rd.FieldCount
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim v(n - 1) As Object
            For i = 0 To n - 1
                v(i) = rd.GetValue(i)
            Next
            rows.Add(v)
        End While
        Dim kinds(n - 1) As Col
        Dim scales(n - 1) As Integer
        For i = 0 To n - 1
            Dim tn = rd.GetDataTypeName(i).ToLowerInvariant()
            Dim ci = i
            Dim vals = rows.Select(Function(r) r(ci)).Where(Function(x) Not TypeOf x Is DBNull).ToList()
            If tn = "integer" OrElse tn = "smallint" OrElse tn = "bigint" Then
                ' The width comes from the returned values: int unless some value falls outside
                ' the Int32 range. SQL Server reports the column's declared type instead.
                kinds(i) = If(vals.Any(Function(x) Convert.ToInt64(x) > Integer.MaxValue OrElse Convert.ToInt64(x) < Integer.MinValue), Col.BigInt, Col.Int)
            ElseIf tn.StartsWith("numeric") OrElse tn = "money" Then
                kinds(i) = Col.Dec
                Dim m = Regex.Match(tn, "numeric\(\d+,(\d+)\)")
                scales(i) = If(m.Success, CInt(m.Groups(1).Value), vals.Select(Function(x) (Decimal.GetBits(Convert.ToDecimal(x))(3) >> 16) And 255).DefaultIfEmpty(0).Max())
            ElseIf tn = "double precision" OrElse tn = "real" Then
                kinds(i) = Col.Float
            ElseIf tn.StartsWith("timestamp") OrElse tn = "date" Then
                kinds(i) = Col.DateTime
            ElseIf tn = "boolean" Then
                kinds(i) = Col.Bit
            ElseIf tn = "bytea" Then
                kinds(i) = Col.Image
            Else
                kinds(i) = If(vals.Any(Function(x) Text(x).Length > 4000), Col.TextMax, Col.Text)
            End If
        Next
        Dim colNames = Enumerable.Range(0, n).Select(Function(i) rd.GetName(i)).ToArray()
        rd.Close()
        For i = 0 To n - 1
            Dim spelled As String = Nothing
            If colNames(i) = "?column?" Then
                colNames(i) = ""
            ElseIf names IsNot Nothing AndAlso names.TryGetValue(colNames(i), spelled) Then
                colNames(i) = spelled
            Else
                colNames(i) = Procedures.Spelling(Me, colNames(i))
            End If
        Next
        ' COLMETADATA
        w.U8(&H81) : w.U16(n)
        For i = 0 To n - 1
            w.I32(0) : w.U16(1)
            Select Case kinds(i)
                Case Col.Int : w.U8(&H26) : w.U8(4)
                Case Col.BigInt : w.U8(&H26) : w.U8(8)
                ' Decimals are always announced with precision 38, whereas SQL Server sends the
                ' column's declared precision.
                Case Col.Dec : w.U8(&H6A) : w.U8(17) : w.U8(38) : w.U8(scales(i))
                Case Col.Float : w.U8(&H6D) : w.U8(8)
                ' Date columns are sent as datetime here, whereas SQL Server announces a date
                ' column with its own date type.
                Case Col.DateTime : w.U8(&H6F) : w.U8(8)
                Case Col.Bit : w.U8(&H68) : w.U8(1)
                Case Col.Image : w.U8(&H22) : w.I32(Integer.MaxValue) : w.U8(1) : w.UsVarChar("T")
                ' Every other type, char and varchar included, is announced as nvarchar(4000), or
                ' as nvarchar(max) when a value exceeds 4000 characters. SQL Server sends the
                ' declared type and length.
                Case Col.Text : w.U8(&HE7) : w.U16(8000) : w.Raw(TdsWriter.Collation)
                Case Col.TextMax : w.U8(&HE7) : w.U16(&HFFFF) : w.Raw(TdsWriter.Collation)
            End Select
            w.BVarChar(colNames(i))
        Next
        ' ROWs
        For Each r In rows
            w.U8(&HD1)
            For i = 0 To n - 1
                WriteValue(w, kinds(i), scales(i), r(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function Text(x As Object) As String
        Return Convert.ToString(x, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub WriteValue(w As TdsWriter, kind As Col, scale As Integer, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case kind
            Case Col.Text
                If isNull Then w.U16(&HFFFF) Else Dim b = Encoding.Unicode.GetBytes(Text(v)) : w.U16(b.Length) : w.Raw(b)
            Case Col.TextMax
                If isNull Then
                    w.I64(-1)
                Else
                    Dim b = Encoding.Unicode.GetBytes(Text(v))
                    w.I64(b.Length)
                    If b.Length > 0 Then w.I32(b.Length) : w.Raw(b)
                    w.I32(0)
                End If
            Case Col.Image
                If isNull Then
                    w.U8(0)
                Else
                    Dim b = DirectCast(v, Byte())
                    w.U8(16) : w.Raw(New Byte(15) {}) : w.Raw(New Byte(7) {}) : w.I32(b.Length) : w.Raw(b)
                End If
            Case Else
                If isNull Then w.U8(0) : Return
                Select Case kind
                    Case Col.Int : w.U8(4) : w.I32(Convert.ToInt32(v))
                    Case Col.BigInt : w.U8(8) : w.I64(Convert.ToInt64(v))
                    Case Col.Float : w.U8(8) : w.Raw(BitConverter.GetBytes(Convert.ToDouble(v)))
                    Case Col.Bit : w.U8(1) : w.U8(If(CBool(v), 1, 0))
                    Case Col.DateTime
                        Dim d = Convert.ToDateTime(v)
                        Dim days = (d.Date - New DateTime(1900, 1, 1)).Days
                        Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        If ticks >= 300L * 86400 Then days += 1 : ticks = 0
                        w.U8(8) : w.I32(days) : w.Raw(BitConverter.GetBytes(CUInt(ticks)))
                    Case Col.Dec
                        Dim d = Decimal.Round(Convert.ToDecimal(v), scale)
                        Dim bits = Decimal.GetBits(d)
                        Dim mag = (New BigInteger(CUInt(bits(2))) << 64) + (New BigInteger(CUInt(bits(1))) << 32) + New BigInteger(CUInt(bits(0)))
                        mag *= BigInteger.Pow(10, scale - ((bits(3) >> 16) And 255))
                        Dim mb = mag.ToByteArray()
                        Dim b16(15) As Byte
                        Array.Copy(mb, b16, Math.Min(mb.Length, 16))
                        w.U8(17) : w.U8(If(d < 0, 0, 1)) : w.Raw(b16)
                End Select
        End Select
    End Sub

    ' ---------------------------------------------------------------- column kinds for string "+"

    ''' <summary>Fills ctx with the names of text and numeric columns of this database (names that are both are left out),
    ''' read anew each time, since a schema load in another process may change them.</summary>
    Sub ColumnKinds(ctx As RewriteContext)
        Dim txt As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase), num As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New NpgsqlCommand("SELECT column_name, data_type FROM information_schema.columns WHERE table_schema = current_schema()", Conn, Tx)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim dt = rd.GetString(1)
                    If dt.Contains("char") OrElse dt = "text" Then txt.Add(rd.GetString(0))
                    If dt = "integer" OrElse dt = "numeric" OrElse dt = "smallint" OrElse dt = "bigint" OrElse dt = "double precision" OrElse dt = "real" Then num.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Dim both = txt.Intersect(num).ToList()
        txt.ExceptWith(both) : num.ExceptWith(both)
        ctx.TextColumns = txt
        ctx.NumberColumns = num
    End Sub

    ' ---------------------------------------------------------------- requests

    ''' <summary>SQL batch: statements one after another, each ending with DONE.</summary>
    Sub RunBatch(w As TdsWriter, sql As String)
        Dim names = Rewriter.Names(sql)
        Dim stmts = Rewriter.SplitStatements(sql)
        If stmts.Count = 0 Then w.Done(&HFD, 0, 0, 0) : Return
        For Each s In stmts
            If Trace Then Console.WriteLine("  batch: " & s)
            Dim ok = Request(w, Sub() RunTsql(w, s, New RewriteContext(), Nothing, names, &HFD), &HFD, False)
            ' The batch stops at its first failing statement, whereas SQL Server goes on with the
            ' remaining statements after most statement-level errors.
            If Not ok Then Return
        Next
    End Sub

    ''' <summary>sp_executesql: the statement, its parameter declarations, then the values by name.</summary>
    Sub RunExecuteSql(w As TdsWriter, values As List(Of KeyValuePair(Of String, Object)))
        Dim stmt = Text(values(0).Value)
        Dim decl = If(values.Count > 1, Text(values(1).Value), "")
        Dim ctx As New RewriteContext()
        Dim args As New Dictionary(Of String, PgArg)(StringComparer.OrdinalIgnoreCase)
        Dim declTokens = Rewriter.Tokenize(decl)
        Dim declared = Rewriter.SplitTop(declTokens, 0, declTokens.Count)
        Dim k = 0
        For Each d In declared
            Dim words = d.Where(Function(x) x.Kind = TK.Word).ToList()
            If words.Count < 2 Then Continue For
            k += 1
            Dim pname = words(0).Text
            Dim typ = Rewriter.MapType(Rewriter.Emit(d.Skip(d.IndexOf(words(1)))))
            Dim v = values.Skip(2).FirstOrDefault(Function(p) p.Key.Equals(pname, StringComparison.OrdinalIgnoreCase))
            If v.Key Is Nothing AndAlso values.Count > k + 1 AndAlso values(k + 1).Key = "" Then v = values(k + 1)
            ctx.Params(pname) = Tuple.Create("@p" & k, Rewriter.IsTextType(typ))
            args(pname) = New PgArg With {.PgName = "p" & k, .Value = If(v.Value, DBNull.Value)}
        Next
        If Trace Then Console.WriteLine("  sp_executesql: " & stmt & " | " & String.Join(", ", args.Select(Function(a) a.Key & "=" & Text(a.Value.Value))))
        Dim names = Rewriter.Names(stmt)
        Dim ok = Request(w, Sub()
                                For Each s In Rewriter.SplitStatements(stmt)
                                    RunTsql(w, s, ctx, args, names, &HFF)
                                Next
                            End Sub, &HFE, False)
        ' The return status is always 0, whereas SQL Server sends the value of the RETURN that
        ' ended the call.
        If ok Then w.ReturnStatus(0) : w.Done(&HFE, 0, 0, 0)
    End Sub

    ''' <summary>RPC by name: a procedure kept from CREATE PROCEDURE, run in one transaction.</summary>
    Sub RunProcedure(w As TdsWriter, name As String, values As List(Of KeyValuePair(Of String, Object)))
        If Trace Then Console.WriteLine("  proc " & name & ": " & String.Join(", ", values.Select(Function(a) a.Key & "=" & Text(a.Value))))
        Dim ok = Request(w, Sub()
                                Dim p = Procedures.Find(Me, name)
                                If p Is Nothing Then Throw New InvalidOperationException("Could not find stored procedure '" & name & "'.")
                                Dim ctx As New RewriteContext()
                                Dim args As New Dictionary(Of String, PgArg)(StringComparer.OrdinalIgnoreCase)
                                For k = 0 To p.Params.Count - 1
                                    Dim d = p.Params(k)
                                    Dim v = values.FirstOrDefault(Function(x) x.Key.TrimStart("@"c).Equals(d.Name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
                                    Dim value = If(v.Key IsNot Nothing, v.Value, If(d.DefaultValue, DBNull.Value))
                                    ctx.Params(d.Name) = Tuple.Create("CAST(@p" & (k + 1) & " AS " & d.PgType & ")", Rewriter.IsTextType(d.PgType))
                                    args(d.Name) = New PgArg With {.PgName = "p" & (k + 1), .Value = value}
                                Next
                                For Each s In p.Statements
                                    RunTsql(w, s, ctx, args, p.Names, &HFF)
                                Next
                            End Sub, &HFE, True)
        ' The status is always 0, even when the procedure body used RETURN with a value, whereas
        ' SQL Server sends that value.
        If ok Then w.ReturnStatus(0) : w.Done(&HFE, 0, 0, 0)
    End Sub
End Class
