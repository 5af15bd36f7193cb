' Stand-in for Microsoft SQL Server (not SQL Server itself): rewrites the T-SQL that the program and its
' schema script send into PostgreSQL's dialect, as a few passes over a token list (no full T-SQL parser).

Enum TK
    Word
    Str
    Num
    Sym
    WS
End Enum

Class Tok
    Public Kind As TK
    Public Text As String
    Public Parts As List(Of String)     ' a name's parts, brackets removed (Word only)
    Public IsParam As Boolean
    Public ParamIsText As Boolean

    Sub New(kind As TK, text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub

    Function [Is](ParamArray words As String()) As Boolean
        If Kind <> TK.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Function IsSym(s As String) As Boolean
        Return Kind = TK.Sym AndAlso Text = s
    End Function

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

''' <summary>What the rewriter knows about the statement's surroundings.</summary>
Class RewriteContext
    ''' <summary>Maps "@name" (lower case) to the replacement text and whether the value is text.</summary>
    Public Params As New Dictionary(Of String, Tuple(Of String, Boolean))(StringComparer.OrdinalIgnoreCase)
    Public TextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public NumberColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public UsedParams As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
End Class

Module Rewriter

    ' ---------------------------------------------------------------- tokens

    Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        Dim n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim nx = If(i + 1 < n, sql(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                Dim j = i
                While j < n AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                r.Add(New Tok(TK.WS, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "-"c AndAlso nx = "-"c Then
                Dim j = sql.IndexOf(ChrW(10), i)
                If j < 0 Then j = n
                r.Add(New Tok(TK.WS, " "))
                i = j
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                j = If(j < 0, n, j + 2)
                r.Add(New Tok(TK.WS, " "))
                i = j
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                Dim j = i + 1
                Do
                    While j < n AndAlso sql(j) <> "'"c : j += 1 : End While
                    If j + 1 < n AndAlso sql(j + 1) = "'"c Then j += 2 Else Exit Do
                Loop
                j = Math.Min(j + 1, n)
                r.Add(New Tok(TK.Str, sql.Substring(i, j - i)))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                End If
                r.Add(New Tok(TK.Num, sql.Substring(i, j - i)))
                i = j
            ElseIf IsNameStart(c) OrElse c = "["c OrElse c = """"c Then
                Dim parts As New List(Of String)
                Do
                    Dim part As String = ""
                    If i < n AndAlso (sql(i) = "["c OrElse sql(i) = """"c) Then
                        Dim close = If(sql(i) = "["c, "]"c, """"c)
                        ' A bracketed name ends at the first ], unlike SQL Server, where ]] inside
                        ' brackets stands for one ].
                        Dim j = sql.IndexOf(close, i + 1)
                        If j < 0 Then j = n
                        part = sql.Substring(i + 1, j - i - 1)
                        i = Math.Min(j + 1, n)
                    ElseIf i < n AndAlso sql(i) = "*"c Then
                        part = "*"
                        i += 1
                    Else
                        Dim j = i
                        While j < n AndAlso IsNamePart(sql(j)) : j += 1 : End While
                        part = sql.Substring(i, j - i)
                        i = j
                    End If
                    parts.Add(part)
                    If part <> "*" AndAlso i + 1 < n AndAlso sql(i) = "."c AndAlso (IsNameStart(sql(i + 1)) OrElse sql(i + 1) = "["c OrElse sql(i + 1) = """"c OrElse sql(i + 1) = "."c OrElse sql(i + 1) = "*"c) Then
                        i += 1
                        If sql(i) = "."c Then parts.Add("") : i += 1
                    Else
                        Exit Do
                    End If
                Loop
                r.Add(New Tok(TK.Word, String.Join(".", parts)) With {.Parts = parts})
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If {"*=", "=*", "<>", "!=", ">=", "<=", "||", "::"}.Contains(two) Then
                    r.Add(New Tok(TK.Sym, two))
                    i += 2
                Else
                    r.Add(New Tok(TK.Sym, c.ToString()))
                    i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Function IsNameStart(c As Char) As Boolean
        Return Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c
    End Function
    Private Function IsNamePart(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Function Emit(t As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        Dim prev As Tok = Nothing
        For Each x In t
            ' an alias glued to a closing parenthesis, or text glued by a rewrite, gets a space
            If prev IsNot Nothing AndAlso x.Kind <> TK.WS AndAlso prev.Kind <> TK.WS AndAlso
               (prev.IsSym(")") AndAlso x.Kind = TK.Word OrElse prev.Kind = TK.Word AndAlso x.Kind = TK.Word) Then sb.Append(" "c)
            sb.Append(x.Text)
            prev = x
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Index of the next non-blank token after i (or t.Count).</summary>
    Function NextSig(t As List(Of Tok), i As Integer) As Integer
        i += 1
        While i < t.Count AndAlso t(i).Kind = TK.WS : i += 1 : End While
        Return i
    End Function
    Function PrevSig(t As List(Of Tok), i As Integer) As Integer
        i -= 1
        While i >= 0 AndAlso t(i).Kind = TK.WS : i -= 1 : End While
        Return i
    End Function
    Function Sig(t As List(Of Tok), i As Integer) As Tok
        Return If(i >= 0 AndAlso i < t.Count, t(i), New Tok(TK.WS, ""))
    End Function

    ''' <summary>Index of the parenthesis matching the "(" at i.</summary>
    Function CloseParen(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).IsSym("(") Then d += 1
            If t(j).IsSym(")") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return t.Count - 1
    End Function
    Function OpenParen(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To 0 Step -1
            If t(j).IsSym(")") Then d += 1
            If t(j).IsSym("(") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return 0
    End Function

    ''' <summary>Splits t(from..to-1) at commas outside parentheses.</summary>
    Function SplitTop(t As List(Of Tok), from As Integer, [to] As Integer, Optional sep As String = ",") As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim d = 0
        For j = from To [to] - 1
            If t(j).IsSym("(") Then d += 1
            If t(j).IsSym(")") Then d -= 1
            If d = 0 AndAlso t(j).IsSym(sep) Then r.Add(New List(Of Tok)) Else r.Last().Add(t(j))
        Next
        Return r
    End Function

    ''' <summary>Splits a batch into statements at top-level ";" and before DDL keywords that start a line.
    ''' A CREATE/ALTER PROCEDURE or FUNCTION takes the rest of the batch.</summary>
    Function SplitStatements(sql As String) As List(Of String)
        Dim t = Tokenize(sql)
        Dim r As New List(Of String)
        Dim cur As New List(Of Tok)
        Dim d = 0
        For i = 0 To t.Count - 1
            Dim x = t(i)
            If cur.All(Function(c) c.Kind = TK.WS) Then
                Dim w = FirstWords(t, i, 4)
                If w.StartsWith("create proc") OrElse w.StartsWith("alter proc") OrElse w.StartsWith("create or alter proc") OrElse
                   w.StartsWith("create function") OrElse w.StartsWith("alter function") OrElse w.StartsWith("create or alter function") Then
                    r.Add(RawText(t.GetRange(i, t.Count - i)).Trim())
                    Return r
                End If
            End If
            If x.IsSym("(") Then d += 1
            If x.IsSym(")") Then d -= 1
            If d = 0 AndAlso x.IsSym(";") Then
                Flush(r, cur)
                Continue For
            End If
            If d = 0 AndAlso x.Is("CREATE", "DROP", "ALTER", "TRUNCATE") AndAlso i > 0 AndAlso t(i - 1).Kind = TK.WS AndAlso t(i - 1).Text.Contains(vbLf) AndAlso
               Not cur.All(Function(c) c.Kind = TK.WS) Then Flush(r, cur)
            cur.Add(x)
        Next
        Flush(r, cur)
        Return r
    End Function

    Private Sub Flush(r As List(Of String), cur As List(Of Tok))
        Dim s = RawText(cur).Trim()
        If s <> "" Then r.Add(s)
        cur.Clear()
    End Sub

    ''' <summary>Text of tokens as written (brackets gone; used only to hand a statement on to the passes).</summary>
    Function RawText(t As List(Of Tok)) As String
        Dim sb As New StringBuilder()
        For Each x In t
            If x.Kind = TK.Word Then
                sb.Append(String.Join(".", x.Parts.Select(Function(p) If(p = "" OrElse p = "*" OrElse p.All(Function(c) IsNamePart(c)), p, "[" & p & "]"))))
            Else
                sb.Append(x.Text)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The first n words from token i on, lower case, separated by single spaces.</summary>
    Function FirstWords(t As List(Of Tok), i As Integer, n As Integer) As String
        Dim w As New List(Of String)
        While i < t.Count AndAlso w.Count < n
            If t(i).Kind = TK.Word Then w.Add(t(i).Text.ToLowerInvariant()) Else If t(i).Kind <> TK.WS Then Exit While
            i += 1
        End While
        Return String.Join(" ", w)
    End Function

    ' ---------------------------------------------------------------- names

    ''' <summary>Every identifier spelling in the text (lower case → as written), for result column names.</summary>
    Function Names(sql As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each x In Tokenize(sql)
            If x.Kind = TK.Word Then
                For Each p In x.Parts
                    If p <> "" AndAlso Not d.ContainsKey(p) Then d(p) = p
                Next
            End If
        Next
        Return d
    End Function

    ' ---------------------------------------------------------------- the passes

    ''' <summary>Rewrites one T-SQL statement into PostgreSQL.</summary>
    Function Rewrite(sql As String, ctx As RewriteContext) As String
        Dim t = Tokenize(sql)
        StripQualifiers(t)
        BindParams(t, ctx)
        Dim first = FirstWords(t, NextSig(t, -1), 2)
        If first = "create table" OrElse first = "alter table" Then MapColumnTypes(t)
        OldOuterJoins(t)
        TopToLimit(t)
        DeleteFrom(t)
        KeywordAliases(t)
        Concatenation(t, ctx)
        t = Functions(t)
        Return Emit(t).Trim()
    End Function

    ''' <summary>db.dbo.T, [db].[dbo].[T], db..T, dbo.T → T</summary>
    Sub StripQualifiers(t As List(Of Tok))
        For Each x In t
            If x.Kind <> TK.Word Then Continue For
            Dim p = x.Parts
            Dim k = p.Count
            ' The database part is dropped too, so db.dbo.T names the table of the connected
            ' database, whereas SQL Server reads it from db; schemas other than dbo are kept.
            If (k >= 3 AndAlso (p(k - 2) = "" OrElse p(k - 2).Equals("dbo", StringComparison.OrdinalIgnoreCase))) OrElse
               (k = 2 AndAlso p(0).Equals("dbo", StringComparison.OrdinalIgnoreCase)) Then
                x.Parts = New List(Of String) From {p(k - 1)}
            End If
            x.Text = String.Join(".", x.Parts)
        Next
    End Sub

    Sub BindParams(t As List(Of Tok), ctx As RewriteContext)
        For Each x In t
            If x.Kind = TK.Word AndAlso x.Text.StartsWith("@") AndAlso Not x.Text.StartsWith("@@") Then
                Dim p As Tuple(Of String, Boolean) = Nothing
                If ctx IsNot Nothing AndAlso ctx.Params.TryGetValue(x.Text, p) Then
                    ctx.UsedParams.Add(x.Text)
                    x.Text = p.Item1
                    x.IsParam = True
                    x.ParamIsText = p.Item2
                End If
            End If
        Next
    End Sub

    Private ReadOnly TsqlTypes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "nvarchar", "varchar", "nchar", "char", "ntext", "datetime", "smalldatetime", "datetime2", "image", "varbinary",
        "money", "smallmoney", "tinyint", "bit", "uniqueidentifier", "float", "decimal", "numeric", "int"}

    ''' <summary>In CREATE/ALTER TABLE: column types, IDENTITY, CLUSTERED, ON [PRIMARY].</summary>
    Sub MapColumnTypes(t As List(Of Tok))
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            If x.Is("CLUSTERED", "NONCLUSTERED") Then
                x.Kind = TK.WS : x.Text = ""
            ElseIf x.Is("ON") AndAlso Sig(t, NextSig(t, i)).Is("PRIMARY") Then
                t(NextSig(t, i)).Kind = TK.WS : t(NextSig(t, i)).Text = "" : x.Kind = TK.WS : x.Text = ""
            ElseIf x.Is("IDENTITY") Then
                Dim e = i
                If Sig(t, NextSig(t, i)).IsSym("(") Then e = CloseParen(t, NextSig(t, i))
                t.RemoveRange(i, e - i + 1)
                ' The seed and increment are dropped, so IDENTITY(100, 5) numbers rows 1, 2, 3. BY
                ' DEFAULT also accepts explicit values, which SQL Server refuses unless
                ' IDENTITY_INSERT is ON.
                t.Insert(i, New Tok(TK.Sym, "GENERATED BY DEFAULT AS IDENTITY"))
            ElseIf x.Kind = TK.Word AndAlso TsqlTypes.Contains(x.Text) AndAlso Sig(t, PrevSig(t, i)).Kind = TK.Word Then
                Dim e = i
                If Sig(t, NextSig(t, i)).IsSym("(") Then e = CloseParen(t, NextSig(t, i))
                Dim typ = MapType(Emit(t.GetRange(i, e - i + 1)))
                t.RemoveRange(i, e - i + 1)
                t.Insert(i, New Tok(TK.Sym, typ))
            End If
            i += 1
        End While
    End Sub

    ''' <summary>T-SQL type → PostgreSQL type.</summary>
    Function MapType(tsql As String) As String
        Dim m = RegularExpressions.Regex.Match(tsql.Trim(), "^\[?(\w+)\]?\s*(?:\((.*)\))?", RegularExpressions.RegexOptions.Singleline)
        Dim name = m.Groups(1).Value.ToLowerInvariant()
        Dim arg = m.Groups(2).Value.Replace(" ", "")
        Dim lenArg = If(arg = "", "", "(" & arg & ")")
        Select Case name
            ' A varchar with no length becomes unbounded here, whereas SQL Server gives it length
            ' 1 in a declaration and 30 in CAST or CONVERT. sysname also loses its limit of 128.
            Case "nvarchar", "varchar", "sysname" : Return If(arg.ToLowerInvariant() = "max", "text", "varchar" & lenArg)
            Case "nchar", "char" : Return "char" & lenArg
            Case "ntext", "text" : Return "text"
            ' SQL Server's datetime rounds to steps of about 3 ms and smalldatetime to the minute,
            ' while timestamp keeps microseconds, so stored values can differ.
            Case "datetime", "smalldatetime", "datetime2" : Return "timestamp"
            Case "date" : Return "date"
            Case "int", "integer" : Return "integer"
            ' tinyint holds 0 to 255 in SQL Server, but smallint also admits negative values and
            ' values up to 32767.
            Case "tinyint", "smallint" : Return "smallint"
            Case "bigint" : Return "bigint"
            Case "bit" : Return "boolean"
            Case "numeric", "decimal" : Return "numeric" & If(arg = "", "(18,0)", lenArg)
            Case "money", "smallmoney" : Return "numeric(19,4)"
            ' The length argument is ignored, so float(24), which SQL Server stores as real,
            ' becomes double precision.
            Case "float" : Return "double precision"
            Case "real" : Return "real"
            Case "image", "varbinary", "binary" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
            Case Else : Return tsql.Trim()
        End Select
    End Function

    Function IsTextType(pgType As String) As Boolean
        Return pgType.StartsWith("varchar") OrElse pgType.StartsWith("char") OrElse pgType = "text"
    End Function

    ''' <summary>FROM A x, B y WHERE x.k *= y.k AND ... → FROM A x LEFT JOIN B y ON x.k = y.k WHERE ...</summary>
    Sub OldOuterJoins(t As List(Of Tok))
        Do
            Dim k = t.FindIndex(Function(x) x.IsSym("*=") OrElse x.IsSym("=*"))
            If k < 0 Then Return
            Dim li = PrevSig(t, k), ri = NextSig(t, k)
            Dim keep = t(li), opt = t(ri)
            If t(k).Text = "=*" Then keep = t(ri) : opt = t(li)
            ' the WHERE and FROM of this query level
            Dim d = 0, w = -1, f = -1
            For j = k To 0 Step -1
                If t(j).IsSym(")") Then d += 1
                If t(j).IsSym("(") Then d -= 1
                If d < 0 Then Exit For
                If d = 0 AndAlso w < 0 AndAlso t(j).Is("WHERE") Then w = j
                If d = 0 AndAlso t(j).Is("FROM") Then f = j : Exit For
            Next
            If w < 0 OrElse f < 0 OrElse keep.Parts Is Nothing OrElse opt.Parts Is Nothing Then
                ' Without a FROM and WHERE at this level, or with an operand that is not a name,
                ' *= becomes plain =, an inner-join condition. SQL Server rejects *= and =*
                ' altogether from compatibility level 90 on.
                t(k).Text = "=" : Continue Do
            End If
            Dim cond = keep.Text & " = " & opt.Text
            ' drop the predicate and one AND next to it
            Dim a = NextSig(t, ri)
            If Sig(t, a).Is("AND") Then
                t.RemoveRange(li, a - li + 1)
            ElseIf Sig(t, PrevSig(t, li)).Is("AND") Then
                Dim p = PrevSig(t, li)
                t.RemoveRange(p, ri - p + 1)
            Else
                t.RemoveRange(w, ri - w + 1)
            End If
            ' move the optional table next to the kept one as a LEFT JOIN
            Dim items = SplitTop(t, f + 1, w)
            Dim alias1 = If(opt.Parts.Count > 1, opt.Parts(0), "")
            Dim alias2 = If(keep.Parts.Count > 1, keep.Parts(0), "")
            Dim optItem = items.FindIndex(Function(it) ItemAlias(it).Equals(alias1, StringComparison.OrdinalIgnoreCase))
            Dim keepItem = items.FindIndex(Function(it) ItemAlias(it).Equals(alias2, StringComparison.OrdinalIgnoreCase))
            If optItem < 0 Then optItem = items.FindIndex(Function(it) ItemAlias(it) <> "" AndAlso Not ItemAlias(it).Equals(alias2, StringComparison.OrdinalIgnoreCase))
            If keepItem < 0 Then keepItem = items.FindIndex(Function(it) Not it Is items(Math.Max(optItem, 0)))
            If optItem < 0 OrElse keepItem < 0 Then Continue Do
            Dim parts As New List(Of String)
            For j = 0 To items.Count - 1
                If j = optItem Then Continue For
                Dim s = Emit(items(j)).Trim()
                If j = keepItem Then s &= " LEFT JOIN " & Emit(items(optItem)).Trim() & " ON " & cond
                parts.Add(s)
            Next
            t.RemoveRange(f + 1, w - f - 1)
            t.Insert(f + 1, New Tok(TK.Sym, " " & String.Join(", ", parts) & " "))
        Loop
    End Sub

    Private Function ItemAlias(it As List(Of Tok)) As String
        Dim words = it.Where(Function(x) x.Kind = TK.Word).ToList()
        If words.Count = 0 Then Return ""
        Return words.Last().Text
    End Function

    ''' <summary>SELECT TOP n ... → SELECT ... LIMIT n (at the end of that query level).</summary>
    Sub TopToLimit(t As List(Of Tok))
        Dim i = -1
        While i + 1 < t.Count
            i += 1
            If Not t(i).Is("TOP") Then Continue While
            Dim p = Sig(t, PrevSig(t, i))
            ' Only a TOP after SELECT is moved, so UPDATE TOP (n) and DELETE TOP (n), which SQL
            ' Server accepts, keep TOP as written.
            If Not p.Is("SELECT", "DISTINCT", "ALL") Then Continue While
            Dim j = NextSig(t, i)
            Dim last = j
            Dim n As String
            If Sig(t, j).IsSym("(") Then
                last = CloseParen(t, j)
                n = Emit(t.GetRange(j + 1, last - j - 1))
            Else
                n = Sig(t, j).Text
            End If
            For q = i To last : t(q).Kind = TK.WS : t(q).Text = "" : Next
            t(i).Text = " "
            Dim d = 0, e = last + 1
            While e < t.Count
                If t(e).IsSym("(") Then d += 1
                If t(e).IsSym(")") Then d -= 1
                If d < 0 OrElse (d = 0 AndAlso (t(e).IsSym(";") OrElse t(e).Is("UNION"))) Then Exit While
                e += 1
            End While
            t.Insert(e, New Tok(TK.Sym, " LIMIT " & n & " "))
        End While
    End Sub

    ''' <summary>DELETE T WHERE → DELETE FROM T WHERE</summary>
    Sub DeleteFrom(t As List(Of Tok))
        For i = 0 To t.Count - 1
            If t(i).Is("DELETE") AndAlso Not Sig(t, PrevSig(t, i)).Is("ON") Then
                Dim j = NextSig(t, i)
                If j < t.Count AndAlso t(j).Kind = TK.Word AndAlso Not t(j).Is("FROM") Then t(i).Text &= " FROM"
            End If
        Next
    End Sub

    ' Keywords that PostgreSQL accepts as a column alias only after AS.
    Private ReadOnly AsOnlyLabels As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "YEAR", "MONTH", "DAY", "HOUR", "MINUTE", "SECOND", "CHAR", "CHARACTER", "PRECISION", "VARYING", "FILTER", "OVER",
        "WITHIN", "WITHOUT", "ARRAY", "ISNULL", "NOTNULL", "LIMIT", "OFFSET", "ONLY", "DO", "ANALYSE", "ANALYZE",
        "RETURNING", "WINDOW", "LATERAL", "SYMMETRIC", "ASYMMETRIC", "PLACING", "VARIADIC", "USER", "CURRENT_USER", "SESSION_USER"}
    ' Words after which a name is a column or table, never an alias.
    Private ReadOnly NotBeforeAlias As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "DISTINCT", "ALL", "BY", "WHERE", "AND", "OR", "NOT", "ON", "SET", "WHEN", "THEN", "ELSE", "AS", "FROM",
        "JOIN", "IN", "IS", "LIKE", "BETWEEN", "CASE", "RETURN", "VALUES", "HAVING", "TOP", "EXISTS", "INTO", "UPDATE",
        "TABLE", "DELETE", "INSERT", "UNION", "ANY", "SOME", "ESCAPE", "PROCEDURE", "PROC", "FUNCTION", "EXEC", "EXECUTE", "WITH"}

    ''' <summary>expr YEAR → expr AS YEAR (also [YEAR]).</summary>
    Sub KeywordAliases(t As List(Of Tok))
        For i = 0 To t.Count - 1
            Dim x = t(i)
            If x.Kind <> TK.Word OrElse x.Parts.Count <> 1 OrElse Not AsOnlyLabels.Contains(x.Text) Then Continue For
            Dim p = Sig(t, PrevSig(t, i))
            Dim nx = Sig(t, NextSig(t, i))
            Dim afterExpr = p.IsSym(")") OrElse p.Kind = TK.Str OrElse p.Kind = TK.Num OrElse (p.Kind = TK.Word AndAlso Not NotBeforeAlias.Contains(p.Text))
            Dim endsItem = nx.IsSym(",") OrElse nx.IsSym(";") OrElse nx.Kind = TK.WS OrElse nx.Is("FROM", "INTO") OrElse nx.IsSym(")")
            If afterExpr AndAlso endsItem Then x.Text = "AS " & x.Text
        Next
    End Sub

    Private ReadOnly TextFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SUBSTRING", "UPPER", "LOWER", "LTRIM", "RTRIM", "LEFT", "RIGHT", "REPLACE", "TO_CHAR", "STR", "SPACE", "REPLICATE", "TRIM"}

    ''' <summary>String + → ||, judged from the operands: quoted text, text columns, text functions, text parameters.</summary>
    Sub Concatenation(t As List(Of Tok), ctx As RewriteContext)
        For i = 0 To t.Count - 1
            If Not t(i).IsSym("+") Then Continue For
            Dim l = OperandKind(t, PrevSig(t, i), True, ctx)
            Dim r = OperandKind(t, NextSig(t, i), False, ctx)
            ' The choice rests on tokens, not types. When neither operand is known as text, +
            ' stays +, where SQL Server would concatenate two string columns that ctx does not
            ' list.
            If l <> "num" AndAlso r <> "num" AndAlso (l = "text" OrElse r = "text") Then t(i).Text = "||"
        Next
    End Sub

    Private Function OperandKind(t As List(Of Tok), i As Integer, left As Boolean, ctx As RewriteContext) As String
        If i < 0 OrElse i >= t.Count Then Return ""
        Dim x = t(i)
        Select Case x.Kind
            Case TK.Str : Return "text"
            Case TK.Num : Return "num"
            Case TK.Word
                If x.IsParam Then Return If(x.ParamIsText, "text", "num")
                Dim nx = NextSig(t, i)
                If Not left AndAlso Sig(t, nx).IsSym("(") Then Return CallKind(t, i, nx)
                Dim col = x.Parts.Last()
                If ctx IsNot Nothing AndAlso ctx.NumberColumns.Contains(col) Then Return "num"
                If ctx IsNot Nothing AndAlso ctx.TextColumns.Contains(col) Then Return "text"
            Case TK.Sym
                If left AndAlso x.IsSym(")") Then
                    Dim o = OpenParen(t, i)
                    Dim f = PrevSig(t, o)
                    If f >= 0 AndAlso t(f).Kind = TK.Word Then Return CallKind(t, f, o)
                End If
        End Select
        Return ""
    End Function

    Private Function CallKind(t As List(Of Tok), f As Integer, o As Integer) As String
        If TextFunctions.Contains(t(f).Text) Then Return "text"
        Dim inner = Emit(t.GetRange(o, CloseParen(t, o) - o + 1)).ToLowerInvariant()
        If t(f).Is("CONVERT") Then Return If(RegularExpressions.Regex.IsMatch(inner, "^\(\s*n?(var)?char\b"), "text", "")
        If t(f).Is("CAST") Then Return If(RegularExpressions.Regex.IsMatch(inner, "\bas\s+n?(var)?char\b"), "text", "")
        Return ""
    End Function

    ' ---------------------------------------------------------------- functions

    Private ReadOnly Styles As New Dictionary(Of String, String) From {
        {"101", "MM/DD/YYYY"}, {"103", "DD/MM/YYYY"}, {"104", "DD.MM.YYYY"}, {"105", "DD-MM-YYYY"}, {"111", "YYYY/MM/DD"},
        {"112", "YYYYMMDD"}, {"108", "HH24:MI:SS"}, {"20", "YYYY-MM-DD HH24:MI:SS"}, {"120", "YYYY-MM-DD HH24:MI:SS"},
        {"21", "YYYY-MM-DD HH24:MI:SS.MS"}, {"121", "YYYY-MM-DD HH24:MI:SS.MS"}, {"23", "YYYY-MM-DD"}}

    ''' <summary>ISNULL, GETDATE, LEN, YEAR/MONTH/DAY, CONVERT, CAST types; arguments first.</summary>
    Function Functions(t As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            Dim o = NextSig(t, i)
            If x.Kind = TK.Word AndAlso x.Parts.Count = 1 AndAlso Sig(t, o).IsSym("(") AndAlso
               x.Is("ISNULL", "GETDATE", "LEN", "YEAR", "MONTH", "DAY", "CONVERT", "CAST") Then
                Dim c = CloseParen(t, o)
                Dim args = SplitTop(t, o + 1, c).Select(Function(a) Emit(Functions(a)).Trim()).ToList()
                Dim name = x.Text.ToUpperInvariant()
                Dim s As String
                Select Case name
                    ' COALESCE takes its type from all its arguments, whereas ISNULL returns the
                    ' type of its first, so ISNULL(shortCol, longText) truncates in SQL Server but
                    ' not here. Any number of arguments is passed on.
                    Case "ISNULL" : s = "COALESCE(" & String.Join(", ", args) & ")"
                    ' now() stays fixed for the whole PostgreSQL transaction, whereas GETDATE
                    ' gives the time of each statement.
                    Case "GETDATE" : s = "now()"
                    Case "LEN" : s = "length(rtrim(" & args(0) & "))"
                    Case "YEAR", "MONTH", "DAY" : s = "CAST(EXTRACT(" & name & " FROM " & args(0) & ") AS integer)"
                    Case "CAST"
                        Dim m = RegularExpressions.Regex.Match(args(0), "^(.*)\s+AS\s+(.+)$", RegularExpressions.RegexOptions.IgnoreCase Or RegularExpressions.RegexOptions.Singleline)
                        s = If(m.Success, "CAST(" & m.Groups(1).Value & " AS " & MapType(m.Groups(2).Value) & ")", "CAST(" & args(0) & ")")
                    Case Else ' CONVERT(type, x [, style])
                        s = ConvertCall(args)
                End Select
                r.Add(New Tok(TK.Sym, s))
                i = c + 1
            Else
                r.Add(x)
                i += 1
            End If
        End While
        Return r
    End Function

    Private Function ConvertCall(args As List(Of String)) As String
        Dim typ = MapType(args(0))
        Dim x = If(args.Count > 1, args(1), "NULL")
        Dim style = If(args.Count > 2, args(2).Trim(), "")
        Dim fmt As String = Nothing
        ' A style missing from Styles, such as 106, is dropped and a plain CAST results, whereas
        ' SQL Server formats the value by that style.
        If style <> "" Then Styles.TryGetValue(style, fmt)
        If IsTextType(typ) AndAlso fmt IsNot Nothing Then Return "CAST(to_char(" & x & ", '" & fmt & "') AS " & typ & ")"
        If typ = "timestamp" AndAlso fmt IsNot Nothing AndAlso style <> "20" AndAlso style <> "120" AndAlso style <> "21" AndAlso style <> "121" AndAlso style <> "23" Then
            Return "CAST(to_timestamp(" & x & ", '" & fmt & "') AS timestamp)"
        End If
        Return "CAST(" & x & " AS " & typ & ")"
    End Function
End Module
