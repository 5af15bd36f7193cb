' Stand-in for Microsoft SQL Server (not SQL Server itself): keeps the stored procedures of the schema
' script (in a PostgreSQL table, so they outlive a restart) and turns scalar T-SQL functions into SQL functions.
Imports Npgsql
Imports System.Text.RegularExpressions

Class ProcParam
    Public Name As String           ' with its @
    Public PgType As String
    Public DefaultValue As Object   ' Nothing when the declaration has no default
End Class

Class ProcDef
    Public Name As String
    Public Params As New List(Of ProcParam)
    Public Statements As New List(Of String)
    Public Names As Dictionary(Of String, String)
End Class

Module Procedures
    Private Const Table = "sqlserver_standin_procedures"

    ''' <summary>A name as the program writes it ([X], dbo.X, db.dbo.[X]) → X.</summary>
    Function PlainName(name As String) As String
        Dim t = Rewriter.Tokenize(name)
        Rewriter.StripQualifiers(t)
        Dim w = t.FirstOrDefault(Function(x) x.Kind = TK.Word)
        Return If(w Is Nothing, name.Trim(), w.Parts.Last())
    End Function

    ''' <summary>Index of the first top-level word w at or after i.</summary>
    Private Function FindWord(t As List(Of Tok), i As Integer, ParamArray w As String()) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).IsSym("(") Then d += 1
            If t(j).IsSym(")") Then d -= 1
            If d = 0 AndAlso t(j).Is(w) Then Return j
        Next
        Return -1
    End Function

    ''' <summary>Body after AS without an enclosing BEGIN ... END.</summary>
    Private Function BodyTokens(t As List(Of Tok), asIndex As Integer) As List(Of Tok)
        Dim b = t.GetRange(asIndex + 1, t.Count - asIndex - 1)
        Dim f = Rewriter.NextSig(b, -1)
        Dim l = Rewriter.PrevSig(b, b.Count)
        While l >= 0 AndAlso b(l).IsSym(";") : l = Rewriter.PrevSig(b, l) : End While
        If f < b.Count AndAlso b(f).Is("BEGIN") AndAlso l > f AndAlso b(l).Is("END") Then b = b.GetRange(f + 1, l - f - 1)
        Return b
    End Function

    Function Parse(source As String) As ProcDef
        Dim t = Rewriter.Tokenize(source)
        Dim k = FindWord(t, 0, "PROCEDURE", "PROC")
        Dim ni = Rewriter.NextSig(t, k)
        ' Any schema is dropped from the name, so s1.P and s2.P are one procedure here, whereas
        ' SQL Server keeps a separate procedure for each schema.
        Dim p As New ProcDef With {.Name = PlainName(Rewriter.RawText(New List(Of Tok) From {t(ni)})), .Names = Rewriter.Names(source)}
        Dim asi = FindWord(t, ni + 1, "AS")
        If asi < 0 Then Throw New InvalidOperationException("CREATE PROCEDURE " & p.Name & ": AS expected.")
        Dim head = t.GetRange(ni + 1, asi - ni - 1).Where(Function(x) x.Kind <> TK.WS).ToList()
        If head.Count > 0 AndAlso head(0).IsSym("(") AndAlso head.Last().IsSym(")") Then head = head.GetRange(1, head.Count - 2)
        For Each decl In Rewriter.SplitTop(head, 0, head.Count)
            If decl.Count = 0 Then Continue For
            Dim eq = decl.FindIndex(Function(x) x.IsSym("="))
            ' OUTPUT is dropped and ProcParam has no field for it, so the kept definition does not
            ' mark output parameters as SQL Server's does.
            Dim typeToks = decl.Skip(1).Take(If(eq < 0, decl.Count, eq) - 1).Where(Function(x) Not x.Is("OUTPUT", "OUT", "READONLY", "VARYING")).ToList()
            Dim pp As New ProcParam With {.Name = decl(0).Text, .PgType = Rewriter.MapType(Rewriter.Emit(typeToks))}
            If eq >= 0 Then
                Dim dv = decl(eq + 1)
                pp.DefaultValue = If(dv.Is("NULL"), DBNull.Value, If(dv.Kind = TK.Str, CObj(dv.Text.Substring(1, dv.Text.Length - 2).Replace("''", "'")),
                                     CObj(String.Concat(decl.Skip(eq + 1).Select(Function(x) x.Text)))))
            End If
            p.Params.Add(pp)
        Next
        For Each s In Rewriter.SplitStatements(Rewriter.RawText(BodyTokens(t, asi)))
            ' SET NOCOUNT is left out of the body, so it has no effect here, unlike SQL Server,
            ' where it suppresses the row-count messages.
            If Not Regex.IsMatch(s, "^set\s+nocount\b", RegexOptions.IgnoreCase) Then p.Statements.Add(s)
        Next
        Return p
    End Function

    Private Const NameTable = "sqlserver_standin_names"
    Private ReadOnly Spellings As New Dictionary(Of String, Dictionary(Of String, String))

    ''' <summary>Keeps the spelling of the names in a CREATE TABLE, for columns that a query does not spell (SELECT *).</summary>
    Sub RememberNames(b As Backend, source As String)
        Dim names = Rewriter.Names(source)
        Using cmd As New NpgsqlCommand("CREATE TABLE IF NOT EXISTS " & NameTable & " (lname varchar(128) PRIMARY KEY, name varchar(128) NOT NULL);" &
                                       "INSERT INTO " & NameTable & " SELECT * FROM unnest(@l, @n) ON CONFLICT (lname) DO UPDATE SET name = excluded.name", b.Conn, b.Tx)
            cmd.Parameters.AddWithValue("l", names.Keys.Select(Function(k) k.ToLowerInvariant()).ToArray())
            cmd.Parameters.AddWithValue("n", names.Values.ToArray())
            cmd.ExecuteNonQuery()
        End Using
        SyncLock Spellings : Spellings.Remove(b.Database) : End SyncLock
    End Sub

    ''' <summary>The declared spelling of a column name, or the name as PostgreSQL gives it.</summary>
    Function Spelling(b As Backend, name As String) As String
        Dim d As Dictionary(Of String, String) = Nothing
        SyncLock Spellings
            Spellings.TryGetValue(b.Database, d)
        End SyncLock
        If d Is Nothing Then
            d = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using cmd As New NpgsqlCommand("SELECT CASE WHEN to_regclass('" & NameTable & "') IS NULL THEN NULL ELSE 1 END", b.Conn, b.Tx)
                If Not TypeOf cmd.ExecuteScalar() Is DBNull Then
                    cmd.CommandText = "SELECT lname, name FROM " & NameTable
                    Using rd = cmd.ExecuteReader()
                        While rd.Read() : d(rd.GetString(0)) = rd.GetString(1) : End While
                    End Using
                End If
            End Using
            SyncLock Spellings : Spellings(b.Database) = d : End SyncLock
        End If
        Dim s As String = Nothing
        Return If(d.TryGetValue(name, s), s, name)
    End Function

    Private Sub EnsureTable(b As Backend)
        Using cmd As New NpgsqlCommand("CREATE TABLE IF NOT EXISTS " & Table & " (name varchar(128) PRIMARY KEY, source text NOT NULL)", b.Conn, b.Tx)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>CREATE / ALTER PROCEDURE: checks and keeps the definition (a new one replaces an old one).</summary>
    Sub Store(b As Backend, source As String)
        Dim p = Parse(source)
        EnsureTable(b)
        ' An existing procedure is replaced even by CREATE, whereas SQL Server refuses CREATE
        ' PROCEDURE for a name already in use.
        Using cmd As New NpgsqlCommand("INSERT INTO " & Table & " (name, source) VALUES (@n, @s) ON CONFLICT (name) DO UPDATE SET source = excluded.source", b.Conn, b.Tx)
            cmd.Parameters.AddWithValue("n", p.Name.ToLowerInvariant())
            cmd.Parameters.AddWithValue("s", source)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>DROP PROCEDURE [IF EXISTS] name</summary>
    Sub Drop(b As Backend, source As String)
        ' Only the last name is taken, so DROP PROCEDURE a, b drops only b, whereas SQL Server
        ' drops each procedure listed.
        Dim t = Rewriter.Tokenize(source).Where(Function(x) x.Kind = TK.Word).ToList()
        Dim name = PlainName(Rewriter.RawText(New List(Of Tok) From {t.Last()}))
        Dim ifExists = t.Any(Function(x) x.Is("EXISTS"))
        EnsureTable(b)
        Using cmd As New NpgsqlCommand("DELETE FROM " & Table & " WHERE name = @n", b.Conn, b.Tx)
            cmd.Parameters.AddWithValue("n", name.ToLowerInvariant())
            ' SQL Server's message for this case also adds "or you do not have permission".
            If cmd.ExecuteNonQuery() = 0 AndAlso Not ifExists Then Throw New InvalidOperationException("Cannot drop the procedure '" & name & "', because it does not exist.")
        End Using
    End Sub

    ''' <summary>The procedure called by name, or Nothing; read anew each call, since a schema load in another process may replace it.</summary>
    Function Find(b As Backend, rpcName As String) As ProcDef
        Dim name = PlainName(rpcName)
        Dim source As Object
        Using cmd As New NpgsqlCommand("SELECT CASE WHEN to_regclass('" & Table & "') IS NULL THEN NULL ELSE 1 END", b.Conn, b.Tx)
            If TypeOf cmd.ExecuteScalar() Is DBNull Then Return Nothing
        End Using
        Using cmd As New NpgsqlCommand("SELECT source FROM " & Table & " WHERE name = @n", b.Conn, b.Tx)
            cmd.Parameters.AddWithValue("n", name.ToLowerInvariant())
            source = cmd.ExecuteScalar()
        End Using
        If source Is Nothing OrElse TypeOf source Is DBNull Then Return Nothing
        Return Parse(CStr(source))
    End Function

    ''' <summary>CREATE FUNCTION dbo.F(@a type, ...) RETURNS type AS BEGIN RETURN (expr) END → a PostgreSQL SQL function.</summary>
    Function FunctionToPg(b As Backend, source As String) As String
        Dim t = Rewriter.Tokenize(source)
        Dim k = FindWord(t, 0, "FUNCTION")
        Dim ni = Rewriter.NextSig(t, k)
        Dim name = PlainName(Rewriter.RawText(New List(Of Tok) From {t(ni)}))
        Dim o = Rewriter.NextSig(t, ni)
        Dim c = Rewriter.CloseParen(t, o)
        Dim ctx As New RewriteContext()
        Dim types As New List(Of String)
        For Each decl In Rewriter.SplitTop(t, o + 1, c)
            Dim ws = decl.Where(Function(x) x.Kind <> TK.WS).ToList()
            If ws.Count < 2 Then Continue For
            Dim eq = ws.FindIndex(Function(x) x.IsSym("="))
            Dim typ = Rewriter.MapType(Rewriter.Emit(ws.Skip(1).Take(If(eq < 0, ws.Count, eq) - 1)))
            types.Add(typ)
            ctx.Params(ws(0).Text) = Tuple.Create("$" & types.Count, Rewriter.IsTextType(typ))
        Next
        Dim ri = FindWord(t, c + 1, "RETURNS")
        Dim asi = FindWord(t, ri + 1, "AS")
        Dim ret = Rewriter.MapType(Rewriter.Emit(t.GetRange(ri + 1, asi - ri - 1)))
        Dim body = BodyTokens(t, asi)
        ' Only the expression after the first top-level RETURN is kept, so statements before it,
        ' which SQL Server would run, are dropped, and parameter defaults are not carried over.
        Dim rti = FindWord(body, 0, "RETURN")
        Dim expr = body.GetRange(rti + 1, body.Count - rti - 1)
        While expr.Count > 0 AndAlso (expr.Last().Kind = TK.WS OrElse expr.Last().IsSym(";")) : expr.RemoveAt(expr.Count - 1) : End While
        Dim exprText = Rewriter.RawText(expr)
        If exprText.Contains("+") Then b.ColumnKinds(ctx)
        Dim pg = Rewriter.Rewrite(exprText, ctx)
        Return "CREATE OR REPLACE FUNCTION " & name & "(" & String.Join(", ", types) & ") RETURNS " & ret &
               " LANGUAGE sql AS '" & ("SELECT " & pg).Replace("'", "''") & "'"
    End Function
End Module
