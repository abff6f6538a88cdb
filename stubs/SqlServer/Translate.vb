' Stands in for SQL Server: a TDS server handing the SQL to SQLite (this file: T-SQL tokens, statements and rewrites to SQLite).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Public Enum TokKind
    Word    ' identifier or keyword
    QName   ' [bracketed] or "quoted" identifier (Text = the name)
    Str     ' string literal (Text = the value)
    Num
    Var     ' @name or @@name
    Op
End Enum

Public Class Tok
    Public Kind As TokKind
    Public Text As String
    Sub New(k As TokKind, t As String)
        Kind = k : Text = t
    End Sub
    Public Function IsWord(ParamArray ws As String()) As Boolean
        Return Kind = TokKind.Word AndAlso ws.Any(Function(w) String.Equals(w, Text, StringComparison.OrdinalIgnoreCase))
    End Function
    Public Function IsOp(o As String) As Boolean
        Return Kind = TokKind.Op AndAlso Text = o
    End Function
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.QName
        End Get
    End Property
    Public Function Emit() As String
        Select Case Kind
            Case TokKind.QName : Return """" & Text.Replace("""", """""") & """"
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TokKind.Var : Return Text.ToLowerInvariant()
            Case Else : Return Text
        End Select
    End Function
End Class

Public Module Translate
    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)()
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                ' Block comments do not nest here, and an unclosed one silently runs to the end of
                ' the batch; SQL Server nests them and reports a missing end comment mark.
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                r.Add(New Tok(TokKind.Str, ReadQuoted(sql, i, "'"c)))
            ElseIf c = "["c Then
                r.Add(New Tok(TokKind.QName, ReadQuoted(sql, i, "]"c)))
            ElseIf c = """"c Then
                ' A double-quoted text is always a name here. SQL Server reads it as a name only
                ' with QUOTED_IDENTIFIER ON; with it OFF, SQL Server reads a string.
                r.Add(New Tok(TokKind.QName, ReadQuoted(sql, i, """"c)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c OrElse
                                     ((sql(i) = "+"c OrElse sql(i) = "-"c) AndAlso (sql(i - 1) = "e"c OrElse sql(i - 1) = "E"c) AndAlso Not sql.Substring(s, i - s).StartsWith("0x", StringComparison.OrdinalIgnoreCase)))
                    i += 1
                End While
                r.Add(New Tok(TokKind.Num, sql.Substring(s, i - s)))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim s = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "$"c OrElse sql(i) = "#"c)
                    i += 1
                End While
                Dim w = sql.Substring(s, i - s)
                r.Add(New Tok(If(c = "@"c, TokKind.Var, TokKind.Word), w))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If {"<=", ">=", "<>", "!=", "!<", "!>", "||", "::", "+=", "-="}.Contains(two) Then
                    r.Add(New Tok(TokKind.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TokKind.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Function ReadQuoted(sql As String, ByRef i As Integer, close As Char) As String
        Dim sb As New StringBuilder()
        i += 1
        While i < sql.Length
            If sql(i) = close Then
                If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                    sb.Append(close) : i += 2 : Continue While
                End If
                i += 1 : Return sb.ToString()
            End If
            sb.Append(sql(i)) : i += 1
        End While
        Throw New SqlError("Unclosed quotation mark after the character string '" & sb.ToString() & "'.", 105)
    End Function

    Public Function Emit(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        Dim prev As Tok = Nothing, prev2 As Tok = Nothing
        For Each t In toks
            Dim unary = t.Kind = TokKind.Num AndAlso prev IsNot Nothing AndAlso prev.IsOp("-") AndAlso (prev2 Is Nothing OrElse prev2.Kind = TokKind.Op OrElse prev2.IsWord("DEFAULT"))
            If prev IsNot Nothing AndAlso Not unary AndAlso Not t.IsOp(".") AndAlso Not prev.IsOp(".") AndAlso Not (t.IsOp("(") AndAlso prev.Kind = TokKind.Word) Then sb.Append(" "c)
            sb.Append(t.Emit())
            prev2 = prev : prev = t
        Next
        Return sb.ToString()
    End Function

    ' Splits a batch into statements (T-SQL needs no semicolons between them).
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim stmts As New List(Of List(Of Tok))()
        Dim cur As New List(Of Tok)()
        Dim depth = 0, mainSeen = False, setSeen = False
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            ' GO splits statements here wherever it appears outside parentheses. In SQL Server, GO
            ' is a command of client tools, and the server itself rejects it as a syntax error.
            If depth = 0 AndAlso (t.IsOp(";") OrElse t.IsWord("GO")) Then
                If cur.Count > 0 Then stmts.Add(cur)
                cur = New List(Of Tok)() : mainSeen = False : setSeen = False
                Continue For
            End If
            If depth = 0 AndAlso t.Kind = TokKind.Word AndAlso cur.Count > 0 Then
                Dim first = cur(0), prev = cur(cur.Count - 1)
                Dim nxt = If(i + 1 < toks.Count, toks(i + 1), Nothing)
                Dim starts = False
                If t.IsWord("SELECT") Then
                    If prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT") Then
                        starts = False
                    ElseIf first.IsWord("WITH", "INSERT") AndAlso Not mainSeen Then
                        starts = False
                    Else
                        starts = True
                    End If
                    mainSeen = True
                ElseIf t.IsWord("VALUES") Then
                    mainSeen = True
                ElseIf t.IsWord("SET") Then
                    starts = Not (first.IsWord("UPDATE") AndAlso Not setSeen) AndAlso Not prev.IsWord("ON", "NULL", "DEFAULT")
                    setSeen = True
                ElseIf t.IsWord("INSERT", "UPDATE", "DELETE") Then
                    starts = Not prev.IsWord("ON") AndAlso Not (first.IsWord("WITH") AndAlso Not mainSeen)
                    If first.IsWord("WITH") Then mainSeen = True
                ElseIf t.IsWord("DECLARE", "EXEC", "EXECUTE", "BACKUP", "CREATE", "ALTER", "DROP", "TRUNCATE", "PRINT", "BEGIN", "COMMIT", "ROLLBACK") Then
                    starts = Not (t.IsWord("ROLLBACK") AndAlso prev.IsWord("ON")) AndAlso
                        Not (t.IsWord("ALTER", "DROP") AndAlso first.IsWord("ALTER") AndAlso nxt IsNot Nothing AndAlso nxt.IsWord("COLUMN", "CONSTRAINT"))
                ElseIf t.IsWord("WITH") Then
                    starts = Not (nxt IsNot Nothing AndAlso nxt.IsOp("(")) AndAlso Not first.IsWord("BACKUP", "CREATE", "ALTER")
                End If
                If starts Then
                    stmts.Add(cur)
                    cur = New List(Of Tok)() : mainSeen = t.IsWord("SELECT") : setSeen = False
                End If
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            cur.Add(t)
        Next
        If cur.Count > 0 Then stmts.Add(cur)
        Return stmts
    End Function

    Public Function MatchClose(toks As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To toks.Count - 1
            If toks(i).IsOp("(") Then d += 1
            If toks(i).IsOp(")") Then
                d -= 1
                If d = 0 Then Return i
            End If
        Next
        Return toks.Count - 1
    End Function

    Private Function MatchOpen(toks As List(Of Tok), close As Integer) As Integer
        Dim d = 0
        For i = close To 0 Step -1
            If toks(i).IsOp(")") Then d += 1
            If toks(i).IsOp("(") Then
                d -= 1
                If d = 0 Then Return i
            End If
        Next
        Return 0
    End Function

    ' Splits the tokens between open+1 and close-1 at top-level commas.
    Public Function SplitArgs(toks As List(Of Tok), open As Integer, close As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok))()
        Dim cur As New List(Of Tok)()
        Dim d = 0
        For i = open + 1 To close - 1
            Dim t = toks(i)
            If t.IsOp("(") Then d += 1
            If t.IsOp(")") Then d -= 1
            If d = 0 AndAlso t.IsOp(",") Then
                r.Add(cur) : cur = New List(Of Tok)()
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 OrElse r.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd", "yyyy-MM-ddTHH:mm", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyyMMdd", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFFFFFF",
        "yyyy-MM-dd H:mm", "yyyy-MM-dd H:mm:ss", "yyyyMMdd H:mm:ss"}
    Private ReadOnly DateLike As New Regex("^\d{4}-?\d{2}-?\d{2}([ T]\d{1,2}:\d{2}(:\d{2}(\.\d{1,7})?)?)?$")
    Public Const Canonical As String = "yyyy-MM-dd HH:mm:ss.fff"

    ' A string that reads as a date becomes the one stored form; others come back unchanged.
    Public Function NormDateString(s As String) As String
        If s Is Nothing OrElse s.Length < 8 OrElse s.Length > 27 OrElse Not DateLike.IsMatch(s) Then Return s
        Dim d As DateTime
        If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d.ToString(Canonical, CultureInfo.InvariantCulture)
        Return s
    End Function

    Public Function ToDate(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return v
        Dim s = Convert.ToString(v, CultureInfo.InvariantCulture)
        Dim d As DateTime
        If DateTime.TryParseExact(NormDateString(s), Canonical, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return DBNull.Value
    End Function

    Private ReadOnly TypeWords As String() = {"nvarchar", "varchar", "varbinary", "nchar", "char", "binary"}

    ' The general T-SQL to SQLite rewrites of one statement's tokens.
    Public Function Rewrite(src As List(Of Tok)) As List(Of Tok)
        Dim t As New List(Of Tok)(src)
        ' names: db.dbo.X, dbo.X, sys.X, information_schema.X
        Dim i = 0
        While i < t.Count
            If t(i).IsName AndAlso i + 2 < t.Count AndAlso t(i + 1).IsOp(".") AndAlso t(i + 2).IsName Then
                Dim nm = t(i).Text.ToLowerInvariant()
                If nm = "dbo" Then
                    t.RemoveRange(i, 2) : Continue While
                ElseIf i + 4 < t.Count AndAlso t(i + 3).IsOp(".") AndAlso t(i + 2).Text.ToLowerInvariant() = "dbo" Then
                    t.RemoveRange(i, 4) : Continue While
                ElseIf nm = "sys" OrElse nm = "information_schema" Then
                    t(i) = New Tok(TokKind.Word, nm & "_" & t(i + 2).Text.ToLowerInvariant()) : t.RemoveRange(i + 1, 2)
                End If
            End If
            i += 1
        End While
        ' table hints: X WITH (UPDLOCK, HOLDLOCK) -> X; a transaction here is BEGIN IMMEDIATE, which locks
        i = 1
        While i + 1 < t.Count
            If t(i).IsWord("WITH") AndAlso t(i - 1).IsName AndAlso t(i + 1).IsOp("(") Then t.RemoveRange(i, MatchClose(t, i + 1) - i + 1)
            i += 1
        End While
        ' geography::Point(a, b, srid).STDistance(geography::Point(c, d, srid)) -> geodist(a, b, srid, c, d, srid)
        i = 0
        While i + 4 < t.Count
            If t(i).IsWord("geography") AndAlso t(i + 1).IsOp("::") AndAlso t(i + 2).IsWord("Point") AndAlso t(i + 3).IsOp("(") Then
                Dim c1 = MatchClose(t, i + 3)
                If c1 + 6 < t.Count AndAlso t(c1 + 1).IsOp(".") AndAlso t(c1 + 2).IsWord("STDistance") AndAlso t(c1 + 3).IsOp("(") AndAlso t(c1 + 4).IsWord("geography") Then
                    Dim o2 = c1 + 7, c2 = MatchClose(t, c1 + 7), cOuter = MatchClose(t, c1 + 3)
                    Dim args = t.GetRange(i + 4, c1 - i - 4)
                    args.Add(New Tok(TokKind.Op, ","))
                    args.AddRange(t.GetRange(o2 + 1, c2 - o2 - 1))
                    Dim repl As New List(Of Tok) From {New Tok(TokKind.Word, "geodist"), New Tok(TokKind.Op, "(")}
                    repl.AddRange(args) : repl.Add(New Tok(TokKind.Op, ")"))
                    t.RemoveRange(i, cOuter - i + 1) : t.InsertRange(i, repl)
                End If
            End If
            i += 1
        End While
        ' (SELECT x FROM .. FOR XML PATH('')) -> (SELECT group_concat(x, '') FROM ..)
        i = 0
        While i + 3 < t.Count
            If t(i).IsWord("FOR") AndAlso t(i + 1).IsWord("XML") AndAlso t(i + 2).IsWord("PATH") Then
                Dim pc = MatchClose(t, i + 3)
                t.RemoveRange(i, pc - i + 1)
                Dim open = MatchOpen(t, i)
                If t(open).IsOp("(") AndAlso t(open + 1).IsWord("SELECT") Then
                    Dim d = 0, f = -1
                    For k = open + 2 To t.Count - 1
                        If t(k).IsOp("(") Then d += 1
                        If t(k).IsOp(")") Then d -= 1
                        If d = 0 AndAlso t(k).IsWord("FROM") Then f = k : Exit For
                    Next
                    If f > 0 Then
                        t.InsertRange(f, {New Tok(TokKind.Op, ","), New Tok(TokKind.Str, ""), New Tok(TokKind.Op, ")")})
                        t.InsertRange(open + 2, {New Tok(TokKind.Word, "group_concat"), New Tok(TokKind.Op, "(")})
                    End If
                End If
            End If
            i += 1
        End While
        ' A JOIN B JOIN C ON c1 ON c2 -> A JOIN (B JOIN C ON c1) ON c2
        For j = 0 To t.Count - 1
            If Not t(j).IsWord("JOIN") OrElse (j > 0 AndAlso t(j - 1).IsWord("CROSS")) Then Continue For
            Dim pending = 1, joins = 0, d = 0, onAt = -1
            For k = j + 1 To t.Count - 1
                If t(k).IsOp("(") Then d += 1
                If t(k).IsOp(")") Then d -= 1
                If d < 0 Then Exit For
                If d > 0 Then Continue For
                If t(k).IsWord("JOIN") AndAlso Not t(k - 1).IsWord("CROSS") Then pending += 1 : joins += 1
                If t(k).IsWord("ON") Then
                    pending -= 1
                    If pending = 0 Then onAt = k : Exit For
                End If
                If t(k).IsWord("WHERE", "GROUP", "ORDER", "UNION", "HAVING") Then Exit For
            Next
            If joins > 0 AndAlso onAt > 0 Then
                t.Insert(onAt, New Tok(TokKind.Op, ")"))
                t.Insert(j + 1, New Tok(TokKind.Op, "("))
            End If
        Next
        ' TOP n -> LIMIT n
        i = 0
        While i < t.Count
            If t(i).IsWord("TOP") AndAlso i > 0 AndAlso t(i - 1).IsWord("SELECT", "DISTINCT", "ALL") Then
                Dim cnt As List(Of Tok)
                Dim e As Integer
                If t(i + 1).IsOp("(") Then
                    e = MatchClose(t, i + 1) : cnt = t.GetRange(i + 1, e - i)
                Else
                    e = i + 1 : cnt = New List(Of Tok) From {t(i + 1)}
                End If
                t.RemoveRange(i, e - i + 1)
                Dim d = 0, k = i
                While k < t.Count
                    If t(k).IsOp("(") Then d += 1
                    If t(k).IsOp(")") Then
                        d -= 1
                        If d < 0 Then Exit While
                    End If
                    k += 1
                End While
                cnt.Insert(0, New Tok(TokKind.Word, "LIMIT"))
                t.InsertRange(k, cnt)
            End If
            i += 1
        End While
        ' functions, variables, literals
        i = 0
        While i < t.Count
            Dim x = t(i)
            Dim nextOpen = i + 1 < t.Count AndAlso t(i + 1).IsOp("(")
            If x.Kind = TokKind.Word AndAlso nextOpen Then
                Select Case x.Text.ToUpperInvariant()
                    Case "ISNULL" : t(i) = New Tok(TokKind.Word, "ifnull")
                    Case "SUBSTRING" : t(i) = New Tok(TokKind.Word, "substr")
                    Case "LEFT" : If i = 0 OrElse Not t(i - 1).IsWord("JOIN") Then t(i) = New Tok(TokKind.Word, "t_left")
                    Case "RIGHT" : t(i) = New Tok(TokKind.Word, "t_right")
                    ' SCOPE_IDENTITY and @@IDENTITY both become last_insert_rowid here. In SQL
                    ' Server they differ once triggers or other scopes insert rows.
                    Case "SCOPE_IDENTITY" : t(i) = New Tok(TokKind.Word, "last_insert_rowid")
                    Case "GETDATE", "CURRENT_TIMESTAMP", "SYSDATETIME"
                        t(i) = New Tok(TokKind.Word, "getdate")
                    Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                        If i + 2 < t.Count AndAlso t(i + 2).Kind = TokKind.Word Then t(i + 2) = New Tok(TokKind.Str, t(i + 2).Text.ToLowerInvariant())
                    Case "CAST"
                        Dim c = MatchClose(t, i + 1)
                        Dim asAt = -1, d = 0
                        For k = i + 2 To c - 1
                            If t(k).IsOp("(") Then d += 1
                            If t(k).IsOp(")") Then d -= 1
                            If d = 0 AndAlso t(k).IsWord("AS") Then asAt = k
                        Next
                        If asAt > 0 AndAlso t(asAt + 1).IsWord("datetime", "date", "smalldatetime", "datetime2") Then
                            t.RemoveRange(asAt, c - asAt) : t(i) = New Tok(TokKind.Word, "normdate")
                        End If
                    Case "CONVERT"
                        Dim c = MatchClose(t, i + 1)
                        Dim args = SplitArgs(t, i + 1, c)
                        If args.Count >= 2 Then
                            Dim repl As New List(Of Tok)()
                            If args(0)(0).IsWord("datetime", "date", "smalldatetime", "datetime2") Then
                                repl.Add(New Tok(TokKind.Word, "normdate")) : repl.Add(New Tok(TokKind.Op, "(")) : repl.AddRange(args(1)) : repl.Add(New Tok(TokKind.Op, ")"))
                            Else
                                repl.Add(New Tok(TokKind.Word, "CAST")) : repl.Add(New Tok(TokKind.Op, "(")) : repl.AddRange(args(1))
                                repl.Add(New Tok(TokKind.Word, "AS")) : repl.AddRange(args(0)) : repl.Add(New Tok(TokKind.Op, ")"))
                            End If
                            t.RemoveRange(i, c - i + 1) : t.InsertRange(i, repl)
                            Continue While
                        End If
                End Select
            ElseIf x.Kind = TokKind.Var Then
                Select Case x.Text.ToUpperInvariant()
                    Case "@@IDENTITY" : t(i) = New Tok(TokKind.Word, "last_insert_rowid()")
                    ' SQLite's changes() counts only rows changed by INSERT, UPDATE or DELETE. SQL
                    ' Server's @@ROWCOUNT also counts the rows a SELECT returned and is reset by
                    ' most statements.
                    Case "@@ROWCOUNT" : t(i) = New Tok(TokKind.Word, "changes()")
                    ' A fixed text stands here, where SQL Server reports its own build and
                    ' operating system.
                    Case "@@VERSION" : t(i) = New Tok(TokKind.Str, "Microsoft SQL Server (stand-in on SQLite)")
                End Select
            ElseIf x.IsWord("max") AndAlso i >= 2 AndAlso t(i - 1).IsOp("(") AndAlso TypeWords.Contains(t(i - 2).Text.ToLowerInvariant()) Then
                t(i) = New Tok(TokKind.Num, "-1")
            ElseIf x.Kind = TokKind.Str Then
                Dim lower = x.Text.ToLowerInvariant()
                If i > 0 AndAlso t(i - 1).IsWord("AS") Then
                    t(i) = New Tok(TokKind.QName, x.Text)
                ElseIf lower = "true" OrElse lower = "false" Then
                    t(i) = New Tok(TokKind.Num, If(lower = "true", "1", "0"))
                Else
                    ' A literal that reads as a date is rewritten to the canonical form even where
                    ' it is used as plain text. SQL Server keeps a literal as written until it is
                    ' converted.
                    t(i) = New Tok(TokKind.Str, NormDateString(x.Text))
                End If
            End If
            i += 1
        End While
        ConcatRewrite(t)
        Return t
    End Function

    ' "+" between strings becomes "||": where an operand is a string literal, or is joined by "||" to one.
    Private Sub ConcatRewrite(t As List(Of Tok))
        Dim changed = True
        While changed
            changed = False
            For i = 1 To t.Count - 2
                If Not t(i).IsOp("+") Then Continue For
                Dim l = OperandStart(t, i - 1), r = OperandEnd(t, i + 1)
                Dim stringy = t(i - 1).Kind = TokKind.Str OrElse t(i + 1).Kind = TokKind.Str OrElse
                    (l > 0 AndAlso t(l - 1).IsOp("||")) OrElse (r + 1 < t.Count AndAlso t(r + 1).IsOp("||"))
                If stringy Then t(i) = New Tok(TokKind.Op, "||") : changed = True
            Next
        End While
    End Sub

    Private Function OperandStart(t As List(Of Tok), e As Integer) As Integer
        Dim s = e
        If t(s).IsOp(")") Then
            s = MatchOpen(t, s)
            If s > 0 AndAlso t(s - 1).Kind = TokKind.Word Then s -= 1
        End If
        While s >= 2 AndAlso t(s - 1).IsOp(".") AndAlso t(s - 2).IsName
            s -= 2
        End While
        Return s
    End Function

    Private Function OperandEnd(t As List(Of Tok), s As Integer) As Integer
        Dim e = s
        While e + 2 < t.Count AndAlso t(e).IsName AndAlso t(e + 1).IsOp(".")
            e += 2
        End While
        If t(e).Kind = TokKind.Word AndAlso e + 1 < t.Count AndAlso t(e + 1).IsOp("(") Then e += 1
        If t(e).IsOp("(") Then e = MatchClose(t, e)
        Return e
    End Function

    ' Declared SQL Server type (as kept in the SQLite schema) -> the column as it goes out.
    Public Function MapDeclared(decl As String, c As ColInfo) As Boolean
        If String.IsNullOrEmpty(decl) Then Return False
        Dim d = decl.Trim().ToLowerInvariant()
        Dim args As String() = {}
        Dim p = d.IndexOf("("c)
        If p >= 0 Then
            args = d.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c).Select(Function(a) a.Trim()).ToArray()
            d = d.Substring(0, p).Trim()
        End If
        Dim n = If(args.Length > 0 AndAlso args(0) <> "max", CInt(Val(args(0))), -1)
        Select Case d
            Case "int", "integer" : c.Kind = "int"
            Case "bigint" : c.Kind = "bigint"
            Case "smallint" : c.Kind = "smallint"
            Case "tinyint" : c.Kind = "tinyint"
            Case "bit", "boolean" : c.Kind = "bit"
            ' datetimeoffset goes out as datetime here, without its offset, unlike SQL Server,
            ' which keeps the offset.
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset" : c.Kind = "datetime"
            Case "float", "real", "double" : c.Kind = "float"
            Case "money", "smallmoney" : c.Kind = "money"
            Case "decimal", "numeric"
                c.Kind = "decimal"
                c.Precision = CByte(If(args.Length > 0, CInt(Val(args(0))), 18))
                c.Scale = CByte(If(args.Length > 1, CInt(Val(args(1))), 0))
            Case "uniqueidentifier" : c.Kind = "guid"
            Case "nvarchar", "varchar", "nchar", "char", "sysname"
                c.Kind = "nvarchar" : c.Size = If(args.Length = 0, If(d = "sysname", 128, 1), n)
            ' time goes out as text here, where SQL Server sends a time value.
            Case "ntext", "text", "xml", "time" : c.Kind = "nvarchar" : c.Size = -1
            Case "varbinary", "binary" : c.Kind = "varbinary" : c.Size = If(args.Length = 0, 1, n)
            Case "image", "timestamp", "rowversion", "blob" : c.Kind = "varbinary" : c.Size = -1
            Case Else : Return False
        End Select
        Return True
    End Function

    ' Column kind for an expression, from the values it took.
    Public Sub InferKind(c As ColInfo, values As IEnumerable(Of Object))
        Dim kinds As New HashSet(Of String)()
        For Each v In values
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Byte() Then
                kinds.Add("varbinary")
            ElseIf TypeOf v Is String Then
                Dim d As DateTime
                kinds.Add(If(CStr(v).Length = 23 AndAlso DateTime.TryParseExact(CStr(v), Canonical, CultureInfo.InvariantCulture, DateTimeStyles.None, d), "datetime", "nvarchar"))
            ElseIf TypeOf v Is Double Then
                kinds.Add("float")
            ElseIf TypeOf v Is Long Then
                kinds.Add(If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int"))
            End If
        Next
        c.Size = -1
        If kinds.Contains("varbinary") Then
            c.Kind = "varbinary"
        ElseIf kinds.Contains("nvarchar") OrElse (kinds.Contains("datetime") AndAlso kinds.Count > 1) OrElse kinds.Count = 0 Then
            c.Kind = "nvarchar"
        ElseIf kinds.Contains("datetime") Then
            c.Kind = "datetime"
        ElseIf kinds.Contains("float") Then
            c.Kind = "float"
        ElseIf kinds.Contains("bigint") Then
            c.Kind = "bigint"
        Else
            c.Kind = "int"
        End If
    End Sub

    ' A value from SQLite in the form the column's kind sends.
    Public Function Coerce(c As ColInfo, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim inv = CultureInfo.InvariantCulture
        Try
            Select Case c.Kind
                Case "int", "bigint", "smallint", "tinyint"
                    ' A numeric string with a fraction is truncated, and 'true' or 'false' give 1
                    ' or 0. SQL Server raises a conversion error for such text converted to an
                    ' integer type.
                    If TypeOf v Is String Then
                        Dim dv As Double
                        If Not Double.TryParse(CStr(v), NumberStyles.Float, inv, dv) Then
                            Dim lower = CStr(v).ToLowerInvariant()
                            If lower = "true" Then Return 1L
                            If lower = "false" Then Return 0L
                            Return DBNull.Value
                        End If
                        Return CLng(Math.Truncate(dv))
                    End If
                    If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                    Return Convert.ToInt64(v)
                Case "bit"
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim().ToLowerInvariant()
                        Return s = "true" OrElse s = "1" OrElse s = "y"
                    End If
                    Return Convert.ToDouble(v) <> 0
                Case "datetime" : Return ToDate(v)
                Case "float" : Return Convert.ToDouble(v, inv)
                Case "money", "decimal" : Return Convert.ToDecimal(v, inv)
                Case "guid"
                    If TypeOf v Is Byte() AndAlso DirectCast(v, Byte()).Length = 16 Then Return New Guid(DirectCast(v, Byte()))
                    Dim g As Guid
                    If Guid.TryParse(Convert.ToString(v, inv), g) Then Return g
                    Return DBNull.Value
                Case "nvarchar"
                    If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", inv)
                    Return Convert.ToString(v, inv)
                Case Else
                    If TypeOf v Is Byte() Then Return v
                    Return Encoding.UTF8.GetBytes(Convert.ToString(v, inv))
            End Select
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            Return DBNull.Value
        End Try
    End Function
End Module
