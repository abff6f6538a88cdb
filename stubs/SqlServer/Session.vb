' Stands in for SQL Server: a TDS server handing the SQL to SQLite (this file: one connection's SQLite session and the T-SQL statements run on it).
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.IO
Imports Microsoft.Data.Sqlite

Public Class ColDecl
    Public Decl As String
    Public NotNull As Boolean
    Public Pk As Boolean
End Class

Public Class Session
    Implements IDisposable

    Private Shared ReadOnly CreateLock As New Object()
    Private Shared ReadOnly TableCache As New ConcurrentDictionary(Of String, Dictionary(Of String, ColDecl))(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Conn As SqliteConnection
    Private ReadOnly dbName As String, dbPath As String
    Private ReadOnly vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private fmtOnly As Boolean, browse As Boolean, inTran As Boolean
    Public TranId As Long
    Private Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "1"

    Sub New(folder As String, script As String, db As String)
        dbName = db
        dbPath = Path.GetFullPath(Path.Combine(folder, db & ".sqlite"))
        SyncLock CreateLock
            If Not File.Exists(dbPath) Then
                Directory.CreateDirectory(folder)
                Dim tmp = dbPath & ".new"
                If File.Exists(tmp) Then File.Delete(tmp)
                Using s As New Session(tmp, db)
                    s.Run("PRAGMA journal_mode=WAL")
                    ' Backup devices live in a table inside each database file, so a device added
                    ' in one database is not seen from another, while SQL Server keeps devices
                    ' server-wide.
                    s.Run("CREATE TABLE sys_backup_devices (name nvarchar(128) COLLATE NOCASE PRIMARY KEY, physical_name nvarchar(260), type int, type_desc nvarchar(60))")
                    s.Run("BEGIN")
                    s.Execute(File.ReadAllText(script), New List(Of TdsParam)(), New List(Of StmtResult)())
                    s.Run("COMMIT")
                End Using
                File.Move(tmp, dbPath)
                For Each k In TableCache.Keys.Where(Function(x) x.StartsWith(dbPath & "|")).ToList()
                    TableCache.TryRemove(k, Nothing)
                Next
            End If
        End SyncLock
        Open(dbPath)
    End Sub

    Private Sub New(file As String, db As String)
        dbName = db : dbPath = file
        Open(file)
    End Sub

    ' Set by the connection: true when the client has sent an ATTENTION, so a running statement stops.
    Public CancelRequested As Func(Of Boolean)

    Private Sub Open(file As String)
        Conn = New SqliteConnection("Data Source=" & file & ";Pooling=False;Default Timeout=60")
        Conn.Open()
        SQLitePCL.raw.sqlite3_progress_handler(Conn.Handle, 10000, Function(o) If(CancelRequested IsNot Nothing AndAlso CancelRequested(), 1, 0), Nothing)
        Run("PRAGMA busy_timeout=60000")
        Functions.Register(Conn)
        ' Only dbo is listed; schemas SQL Server always has, such as sys and INFORMATION_SCHEMA,
        ' are absent.
        Run("CREATE TEMP VIEW sys_schemas AS SELECT 'dbo' AS name, 1 AS schema_id, 1 AS principal_id")
        Run("CREATE TEMP VIEW sys_tables AS SELECT name, rowid AS object_id, 1 AS schema_id, 'U' AS type, 'USER_TABLE' AS type_desc FROM main.sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' AND name NOT LIKE 'sys\_%' ESCAPE '\'")
        Run("CREATE TEMP VIEW information_schema_tables AS SELECT '" & dbName & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%' AND name NOT LIKE 'sys\_%' ESCAPE '\'")
        Dim base = "lower(trim(CASE WHEN instr(p.type, '(') > 0 THEN substr(p.type, 1, instr(p.type, '(') - 1) ELSE p.type END))"
        Dim arg = "CAST(substr(replace(p.type, ' ', ''), instr(replace(p.type, ' ', ''), '(') + 1) AS INTEGER)"
        ' Only these columns exist; others of INFORMATION_SCHEMA.COLUMNS, such as NUMERIC_SCALE
        ' and COLLATION_NAME, are missing, so queries naming them fail.
        Run("CREATE TEMP VIEW information_schema_columns AS SELECT '" & dbName & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " &
            "CASE WHEN p.""notnull"" = 1 OR p.pk > 0 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, " &
            "CASE " & base & " WHEN 'integer' THEN 'int' ELSE " & base & " END AS DATA_TYPE, " &
            "CASE WHEN " & base & " IN ('nvarchar', 'varchar', 'nchar', 'char', 'varbinary', 'binary') THEN CASE WHEN instr(p.type, '(') > 0 THEN " & arg & " ELSE 1 END " &
            "WHEN " & base & " = 'ntext' THEN 1073741823 WHEN " & base & " IN ('text', 'image') THEN 2147483647 ELSE NULL END AS CHARACTER_MAXIMUM_LENGTH, " &
            "CASE WHEN " & base & " IN ('decimal', 'numeric') THEN CASE WHEN instr(p.type, '(') > 0 THEN " & arg & " ELSE 18 END WHEN " & base & " IN ('int', 'integer') THEN 10 WHEN " & base & " = 'bigint' THEN 19 WHEN " & base & " = 'money' THEN 19 WHEN " & base & " = 'float' THEN 53 ELSE NULL END AS NUMERIC_PRECISION " &
            "FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table', 'view') AND m.name NOT LIKE 'sqlite%' AND m.name NOT LIKE 'sys\_%' ESCAPE '\'")
    End Sub

    Private Sub Run(sql As String)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If inTran Then Run("ROLLBACK")
        Catch
        End Try
        Conn.Dispose()
    End Sub

    Public Sub Reset()
        If inTran Then RollbackTran()
        vars.Clear()
        fmtOnly = False : browse = False
    End Sub

    Public Sub BeginTran()
        ' A nested BEGIN TRAN is ignored and the first COMMIT ends everything, while SQL Server
        ' counts nesting in @@TRANCOUNT and commits only at the outermost COMMIT.
        If inTran Then Return
        ' BEGIN IMMEDIATE takes the write lock on the whole file at once, so another connection's
        ' BEGIN TRAN waits up to the 60-second busy timeout, while SQL Server locks only what each
        ' statement touches.
        Run("BEGIN IMMEDIATE")
        inTran = True : TranId += 1
    End Sub
    Public Sub CommitTran()
        ' COMMIT or ROLLBACK with no open transaction does nothing here; SQL Server raises an
        ' error.
        If inTran Then Run("COMMIT")
        inTran = False
    End Sub
    Public Sub RollbackTran()
        If inTran Then Run("ROLLBACK")
        inTran = False
    End Sub

    ' Runs a T-SQL batch; each statement's result is added to results.
    Public Sub Execute(sql As String, params As List(Of TdsParam), results As List(Of StmtResult))
        For Each p In params
            vars(p.Name) = p.Value
        Next
        If Trace Then Console.Error.WriteLine("SQL: " & sql & " | " & String.Join(", ", params.Select(Function(p) p.Name & "=" & Convert.ToString(p.Value))))
        For Each st In Translate.SplitStatements(Translate.Tokenize(sql))
            Statement(st, results)
        Next
    End Sub

    Private Sub Statement(t As List(Of Tok), results As List(Of StmtResult))
        Dim w = If(t(0).Kind = TokKind.Word, t(0).Text.ToUpperInvariant(), "")
        ' A procedure called without EXEC (allowed as a batch's first statement).
        If w.StartsWith("SP_") Then t.Insert(0, New Tok(TokKind.Word, "EXEC")) : w = "EXEC"
        Select Case w
            Case "SET"
                If t.Count > 2 AndAlso t(1).Kind = TokKind.Var Then
                    vars(t(1).Text) = Scalar(t.GetRange(3, t.Count - 3))
                ElseIf t.Count > 2 AndAlso t(1).IsWord("FMTONLY") Then
                    fmtOnly = t(2).IsWord("ON")
                ElseIf t.Count > 2 AndAlso t(1).IsWord("NO_BROWSETABLE") Then
                    browse = t(2).IsWord("ON")
                End If
            ' USE does not switch databases (the session stays on its own file) and PRINT sends no
            ' message to the client, unlike SQL Server.
            Case "USE", "PRINT"
            Case "DECLARE"
                For Each d In Translate.SplitArgs(t, 0, t.Count)
                    If d.Count = 0 OrElse d(0).Kind <> TokKind.Var Then Continue For
                    Dim eq = d.FindIndex(Function(x) x.IsOp("="))
                    ' The declared type is skipped: DECLARE @n int = '5' keeps the string '5',
                    ' where SQL Server converts it to 5.
                    vars(d(0).Text) = If(eq > 0, Scalar(d.GetRange(eq + 1, d.Count - eq - 1)), DBNull.Value)
                Next
            Case "EXEC", "EXECUTE" : Exec(t, results)
            Case "BACKUP" : Backup(t)
            Case "BEGIN" : If t.Count > 1 AndAlso t(1).IsWord("TRAN", "TRANSACTION") Then BeginTran() Else Throw New SqlError("BEGIN ... END blocks are not supported")
            Case "COMMIT" : CommitTran()
            Case "ROLLBACK" : RollbackTran()
            Case "CREATE"
                If t(1).IsWord("TABLE") Then
                    CreateTable(t)
                ElseIf Not t(1).IsWord("DATABASE", "SCHEMA", "LOGIN", "USER") Then
                    Dim r = Translate.Rewrite(t).Where(Function(x) Not x.IsWord("CLUSTERED", "NONCLUSTERED")).ToList()
                    Dim onAt = r.FindLastIndex(Function(x) x.IsOp(")"))
                    If t(1).IsWord("UNIQUE", "INDEX", "NONCLUSTERED", "CLUSTERED") AndAlso onAt > 0 Then r = r.Take(onAt + 1).ToList()
                    Ddl(Translate.Emit(r))
                End If
            ' ALTER of anything but a table, DROP of anything but a table, view or index, and
            ' CREATE DATABASE, SCHEMA, LOGIN or USER are accepted and do nothing.
            Case "ALTER" : If t(1).IsWord("TABLE") Then AlterTable(t)
            Case "DROP"
                If t(1).IsWord("TABLE", "VIEW", "INDEX") Then Ddl(Translate.Emit(Translate.Rewrite(t)))
            Case "TRUNCATE"
                ' As a DELETE, an identity key's AUTOINCREMENT counter is kept, so new rows
                ' continue from the old highest value, while SQL Server's TRUNCATE TABLE reseeds
                ' the identity.
                Query(New List(Of Tok) From {New Tok(TokKind.Word, "DELETE"), New Tok(TokKind.Word, "FROM")}.Concat(t.Skip(2)).ToList(), results)
            Case "SELECT"
                If t.Count > 2 AndAlso t(1).Kind = TokKind.Var AndAlso t(2).IsOp("=") Then Assign(t) Else Query(t, results)
            Case Else
                Query(t, results)
        End Select
    End Sub

    ' Evaluates an expression (a variable or anything SQLite can compute after the rewrites).
    Private Function Scalar(expr As List(Of Tok)) As Object
        If expr.Count = 1 AndAlso expr(0).Kind = TokKind.Var AndAlso Not expr(0).Text.StartsWith("@@") Then Return GetVar(expr(0).Text)
        If expr.Count = 1 AndAlso expr(0).Kind = TokKind.Str Then Return expr(0).Text
        Dim sel = New List(Of Tok) From {New Tok(TokKind.Word, "SELECT")}
        sel.AddRange(expr)
        Dim rows = Me.Rows(sel)
        Return If(rows.Count > 0, rows(rows.Count - 1)(0), DBNull.Value)
    End Function

    Private Function GetVar(name As String) As Object
        Dim v As Object = Nothing
        If Not vars.TryGetValue(name, v) Then Throw New SqlError("Must declare the scalar variable """ & name & """.", 137)
        Return v
    End Function

    ' SELECT @v = expr [FROM ...]: the last row's value; COALESCE(@v + sep, '') + x is string aggregation.
    Private Sub Assign(t As List(Of Tok))
        Dim name = t(1).Text
        Dim d = 0, f = t.Count
        For k = 3 To t.Count - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d = 0 AndAlso t(k).IsWord("FROM") Then f = k : Exit For
        Next
        Dim expr = t.GetRange(3, f - 3), rest = t.GetRange(f, t.Count - f)
        Dim sel As New List(Of Tok) From {New Tok(TokKind.Word, "SELECT")}
        If expr.Count > 9 AndAlso expr(0).IsWord("COALESCE") AndAlso expr(2).Kind = TokKind.Var AndAlso String.Equals(expr(2).Text, name, StringComparison.OrdinalIgnoreCase) AndAlso
           expr(3).IsOp("+") AndAlso expr(4).Kind = TokKind.Str AndAlso expr(5).IsOp(",") AndAlso expr(7).IsOp(")") AndAlso expr(8).IsOp("+") Then
            sel.Add(New Tok(TokKind.Word, "group_concat")) : sel.Add(New Tok(TokKind.Op, "("))
            sel.AddRange(expr.Skip(9)) : sel.Add(New Tok(TokKind.Op, ",")) : sel.Add(expr(4)) : sel.Add(New Tok(TokKind.Op, ")"))
        Else
            sel.AddRange(expr)
        End If
        sel.AddRange(rest)
        Dim rows = Me.Rows(sel)
        If rows.Count > 0 Then vars(name) = rows(rows.Count - 1)(0)
    End Sub

    Private Function Rows(sel As List(Of Tok)) As List(Of Object())
        Dim res As New List(Of StmtResult)()
        Dim saved = fmtOnly
        fmtOnly = False
        Try
            Query(sel, res)
        Finally
            fmtOnly = saved
        End Try
        Return If(res.Count > 0 AndAlso res(0).Cols IsNot Nothing, res(0).Rows, New List(Of Object())())
    End Function

    Private Sub Exec(t As List(Of Tok), results As List(Of StmtResult))
        If t.Count > 1 AndAlso t(1).IsOp("(") Then
            Dim c = Translate.MatchClose(t, 1)
            Dim s = Scalar(t.GetRange(2, c - 2))
            If Not TypeOf s Is DBNull AndAlso s IsNot Nothing Then Execute(CStr(s), New List(Of TdsParam)(), results)
            Return
        End If
        Dim proc = t(1).Text.ToLowerInvariant()
        Dim args = Translate.SplitArgs(t, 1, t.Count).Select(Function(a) Scalar(a)).ToList()
        Select Case proc
            Case "sp_addumpdevice"
                ' The device type in the first argument is ignored; every device is stored as
                ' DISK.
                Run2("INSERT OR REPLACE INTO sys_backup_devices (name, physical_name, type, type_desc) VALUES (@n, @p, 2, 'DISK')", args(1), args(2))
            Case "sp_dropdevice"
                Run2("DELETE FROM sys_backup_devices WHERE name = @n", args(0), Nothing)
            Case "sp_executesql"
                ' Only the statement text runs; the parameter definitions and values that SQL
                ' Server's sp_executesql binds are ignored, so variables come from the session.
                Execute(CStr(args(0)), New List(Of TdsParam)(), results)
            Case Else
                Throw New SqlError("Could not find stored procedure '" & t(1).Text & "'.", 2812)
        End Select
    End Sub

    Private Sub Run2(sql As String, n As Object, p As Object)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@n", n)
            If p IsNot Nothing Then cmd.Parameters.AddWithValue("@p", p)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' BACKUP DATABASE db TO device | TO DISK = 'path': a copy of the SQLite database at the device's path.
    Private Sub Backup(t As List(Of Tok))
        Dim toAt = t.FindIndex(Function(x) x.IsWord("TO"))
        If toAt < 0 Then Throw New SqlError("Incorrect syntax near 'BACKUP'.", 102)
        Dim target As String
        If t(toAt + 1).IsWord("DISK") Then
            target = CStr(Scalar(New List(Of Tok) From {t(toAt + 3)}))
        Else
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "SELECT physical_name FROM sys_backup_devices WHERE name = @n"
                cmd.Parameters.AddWithValue("@n", t(toAt + 1).Text)
                Dim o = cmd.ExecuteScalar()
                If o Is Nothing OrElse TypeOf o Is DBNull Then Throw New SqlError("Backup device '" & t(toAt + 1).Text & "' does not exist.", 3206)
                target = CStr(o)
            End Using
        End If
        ' The database named after BACKUP DATABASE and any WITH options are ignored: this
        ' session's database is copied as a SQLite file, not a backup RESTORE can read, and an
        ' existing file is replaced where SQL Server appends by default.
        target = target.Replace("\"c, "/"c)
        Dim dir = Path.GetDirectoryName(Path.GetFullPath(target))
        If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
        If File.Exists(target) Then File.Delete(target)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "VACUUM INTO @p"
            cmd.Parameters.AddWithValue("@p", target)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Ddl(sql As String)
        Run(sql)
        TableCache.Clear()
    End Sub

    ' A column definition in SQLite terms; the SQL Server type stays as the declared type.
    Private Function ColumnDef(d As List(Of Tok), forAdd As Boolean) As String
        Dim parts As New List(Of String) From {d(0).Emit()}
        Dim i = 1
        Dim type As New List(Of Tok)()
        If i < d.Count AndAlso d(i).IsName AndAlso Not d(i).IsWord("NULL", "NOT", "PRIMARY", "DEFAULT", "IDENTITY", "CONSTRAINT") Then
            type.Add(New Tok(TokKind.Word, d(i).Text)) : i += 1
            If i < d.Count AndAlso d(i).IsOp("(") Then
                Dim c = Translate.MatchClose(d, i)
                type.AddRange(d.GetRange(i, c - i + 1)) : i = c + 1
            End If
        End If
        Dim identity = False, pk = False, hasDefault = False
        Dim rest As New List(Of String)()
        While i < d.Count
            Dim x = d(i)
            If x.IsWord("IDENTITY") Then
                identity = True : i += 1
                ' The IDENTITY seed and increment are skipped; SQLite numbers the key from one
                ' past the highest value used.
                If i < d.Count AndAlso d(i).IsOp("(") Then i = Translate.MatchClose(d, i) + 1
            ElseIf x.IsWord("CONSTRAINT") Then
                i += 2
            ElseIf x.IsWord("COLLATE") Then
                i += 2
            ElseIf x.IsWord("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE") Then
                i += 1
            ElseIf x.IsWord("PRIMARY") Then
                pk = True : i += 2
            ElseIf x.IsWord("DEFAULT") Then
                Dim s = i + 1, k = s
                While k < d.Count AndAlso Not d(k).IsWord("NOT", "NULL", "PRIMARY", "UNIQUE", "CONSTRAINT", "CHECK", "REFERENCES", "COLLATE")
                    If d(k).IsOp("(") Then k = Translate.MatchClose(d, k)
                    k += 1
                End While
                rest.Add("DEFAULT (" & Translate.Emit(d.GetRange(s, k - s)) & ")") : hasDefault = True
                i = k
            ElseIf x.IsWord("NOT") AndAlso i + 1 < d.Count AndAlso d(i + 1).IsWord("NULL") Then
                rest.Add("NOT NULL") : i += 2
            ElseIf x.IsWord("CHECK") Then
                i += 1
                ' CHECK constraints are dropped, so they are not enforced.
                If i < d.Count AndAlso d(i).IsOp("(") Then i = Translate.MatchClose(d, i) + 1
            Else
                rest.Add(x.Emit()) : i += 1
            End If
        End While
        ' SQL Server takes no negative length, such as nvarchar(-1)
        If type.Any(Function(x) x.IsOp("-")) Then Throw New SqlError("Incorrect syntax near '-'.", 102)
        Dim typeText = Translate.Emit(type)
        ' An IDENTITY column that is not the primary key gets no generated values here, while SQL
        ' Server fills it in on each insert.
        If identity AndAlso (pk OrElse Not forAdd) Then typeText = "INTEGER"
        parts.Add(typeText)
        Dim probe As New ColInfo()
        ' NOCASE folds only ASCII letters, so 'É' and 'é' still differ, while SQL Server's
        ' case-insensitive collations treat them as equal.
        If Translate.MapDeclared(typeText, probe) AndAlso (probe.Kind = "nvarchar" OrElse probe.Kind = "guid") Then parts.Add("COLLATE NOCASE")
        If pk Then parts.Add(If(identity, "PRIMARY KEY AUTOINCREMENT", "PRIMARY KEY"))
        ' Adding a NOT NULL column without a default gives a nullable column here, where SQL
        ' Server refuses it on a table that has rows.
        If forAdd AndAlso Not hasDefault Then rest.Remove("NOT NULL")
        parts.AddRange(rest)
        Return String.Join(" ", parts)
    End Function

    Private Sub CreateTable(src As List(Of Tok))
        Dim t = Translate.Rewrite(src)
        Dim open = t.FindIndex(Function(x) x.IsOp("("))
        Dim close = Translate.MatchClose(t, open)
        Dim defs As New List(Of String)()
        For Each d In Translate.SplitArgs(t, open, close)
            If d.Count = 0 Then Continue For
            If d(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                Dim k = If(d(0).IsWord("CONSTRAINT"), 2, 0)
                If d(k).IsWord("CHECK", "INDEX") Then Continue For
                Dim keep As New List(Of Tok)()
                Dim j = k
                While j < d.Count
                    If d(j).IsWord("CLUSTERED", "NONCLUSTERED") Then
                        j += 1
                    ElseIf d(j).IsWord("WITH") AndAlso j + 1 < d.Count AndAlso d(j + 1).IsOp("(") Then
                        j = Translate.MatchClose(d, j + 1) + 1
                    ElseIf d(j).IsWord("ON") AndAlso Not (j + 1 < d.Count AndAlso d(j + 1).IsWord("DELETE", "UPDATE")) Then
                        j += 2
                    Else
                        keep.Add(d(j)) : j += 1
                    End If
                End While
                defs.Add(Translate.Emit(keep))
            Else
                defs.Add(ColumnDef(d, False))
            End If
        Next
        Ddl("CREATE TABLE " & Translate.Emit(t.GetRange(2, open - 2)) & " (" & String.Join(", ", defs) & ")")
    End Sub

    Private Sub AlterTable(src As List(Of Tok))
        Dim t = Translate.Rewrite(src)
        Dim k = 3
        While k < t.Count AndAlso t(k - 1).IsOp(".") : k += 2 : End While
        Dim table = Translate.Emit(t.GetRange(2, k - 2))
        Dim tableName = t(k - 1).Text
        If k >= t.Count Then Return
        If t(k).IsWord("ADD") AndAlso Not (k + 1 < t.Count AndAlso t(k + 1).IsWord("CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK", "DEFAULT")) Then
            For Each d In Translate.SplitArgs(t, k, t.Count)
                If d.Count > 0 AndAlso d(0).IsWord("COLUMN") Then d.RemoveAt(0)
                If d.Count > 0 Then Ddl("ALTER TABLE " & table & " ADD COLUMN " & ColumnDef(d, True))
            Next
        ElseIf t(k).IsWord("ALTER") AndAlso k + 1 < t.Count AndAlso t(k + 1).IsWord("COLUMN") Then
            Rebuild(tableName, t.GetRange(k + 2, t.Count - k - 2))
        ElseIf t(k).IsWord("DROP") AndAlso k + 1 < t.Count AndAlso t(k + 1).IsWord("COLUMN") Then
            Ddl("ALTER TABLE " & table & " DROP COLUMN " & t(k + 2).Emit())
        End If
        ' constraints (ADD CONSTRAINT, CHECK CONSTRAINT, DROP CONSTRAINT) are accepted and not kept
    End Sub

    ' ALTER COLUMN: SQLite cannot, so the table is made again with the new declared type and its rows copied.
    Private Sub Rebuild(table As String, newDef As List(Of Tok))
        Dim sql As String = Nothing
        Dim indexes As New List(Of String)()
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT sql, type FROM sqlite_master WHERE tbl_name = @n COLLATE NOCASE AND sql IS NOT NULL"
            cmd.Parameters.AddWithValue("@n", table)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    If rd.GetString(1) = "table" Then sql = rd.GetString(0) Else indexes.Add(rd.GetString(0))
                End While
            End Using
        End Using
        If sql Is Nothing Then Throw New SqlError("Cannot find the object """ & table & """.", 4902)
        Dim t = Translate.Tokenize(sql)
        Dim open = t.FindIndex(Function(x) x.IsOp("("))
        Dim close = Translate.MatchClose(t, open)
        Dim defs As New List(Of String)()
        Dim found = False
        For Each d In Translate.SplitArgs(t, open, close)
            If d(0).IsName AndAlso String.Equals(d(0).Text, newDef(0).Text, StringComparison.OrdinalIgnoreCase) Then
                Dim nd = ColumnDef(newDef, False)
                If d.Any(Function(x) x.IsWord("PRIMARY")) Then nd &= " PRIMARY KEY"
                defs.Add(nd) : found = True
            Else
                defs.Add(Translate.Emit(d))
            End If
        Next
        If Not found Then Throw New SqlError("Invalid column name '" & newDef(0).Text & "'.", 207)
        Dim q = """" & table & """"
        Run("SAVEPOINT rebuild")
        Try
            Run("CREATE TABLE ""__rebuild"" (" & String.Join(", ", defs) & ")")
            Run("INSERT INTO ""__rebuild"" SELECT * FROM " & q)
            Run("DROP TABLE " & q)
            Run("ALTER TABLE ""__rebuild"" RENAME TO " & q)
            For Each ix In indexes
                Run(ix)
            Next
            Run("RELEASE rebuild")
        Catch
            Run("ROLLBACK TO rebuild") : Run("RELEASE rebuild")
            Throw
        End Try
        TableCache.Clear()
    End Sub

    ' UPDATE T SET .. FROM A JOIN T ON c WHERE w: T leaves the FROM list and c joins the WHERE (SQLite's UPDATE FROM joins T itself).
    Private Function FixUpdateFrom(t As List(Of Tok)) As List(Of Tok)
        Dim target = t(1).Text
        Dim d = 0, f = -1, wh = t.Count
        For k = 2 To t.Count - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d = 0 AndAlso f < 0 AndAlso t(k).IsWord("FROM") Then f = k
            If d = 0 AndAlso f > 0 AndAlso t(k).IsWord("WHERE") Then wh = k : Exit For
        Next
        If f < 0 Then Return t
        ' items: table tokens and ON condition
        Dim items As New List(Of Tuple(Of List(Of Tok), List(Of Tok)))()
        Dim curT As New List(Of Tok)(), curOn As List(Of Tok) = Nothing
        d = 0
        For k = f + 1 To wh - 1
            Dim x = t(k)
            If x.IsOp("(") Then d += 1
            If x.IsOp(")") Then d -= 1
            If d = 0 AndAlso (x.IsWord("JOIN") OrElse x.IsOp(",")) Then
                items.Add(Tuple.Create(curT, curOn)) : curT = New List(Of Tok)() : curOn = Nothing
            ElseIf d = 0 AndAlso x.IsWord("INNER") Then
            ElseIf d = 0 AndAlso x.IsWord("ON") AndAlso curOn Is Nothing Then
                curOn = New List(Of Tok)()
            ElseIf curOn IsNot Nothing Then
                curOn.Add(x)
            Else
                curT.Add(x)
            End If
        Next
        items.Add(Tuple.Create(curT, curOn))
        Dim idx = items.FindIndex(Function(it) it.Item1.Count = 1 AndAlso String.Equals(it.Item1(0).Text, target, StringComparison.OrdinalIgnoreCase))
        If idx < 0 Then Return t
        Dim conds As New List(Of List(Of Tok))()
        If items(idx).Item2 IsNot Nothing Then conds.Add(items(idx).Item2)
        items.RemoveAt(idx)
        If idx = 0 AndAlso items.Count > 0 AndAlso items(0).Item2 IsNot Nothing Then
            conds.Add(items(0).Item2) : items(0) = Tuple.Create(items(0).Item1, CType(Nothing, List(Of Tok)))
        End If
        Dim r As New List(Of Tok)(t.GetRange(0, f))
        For n = 0 To items.Count - 1
            r.Add(New Tok(TokKind.Word, If(n = 0, "FROM", If(items(n).Item2 Is Nothing, ",", "JOIN"))))
            r.AddRange(items(n).Item1)
            If items(n).Item2 IsNot Nothing Then r.Add(New Tok(TokKind.Word, "ON")) : r.AddRange(items(n).Item2)
        Next
        Dim hasWhere = wh < t.Count
        If conds.Count > 0 OrElse hasWhere Then r.Add(New Tok(TokKind.Word, "WHERE"))
        Dim first = True
        For Each c In conds
            If Not first Then r.Add(New Tok(TokKind.Word, "AND"))
            r.Add(New Tok(TokKind.Op, "(")) : r.AddRange(c) : r.Add(New Tok(TokKind.Op, ")")) : first = False
        Next
        If hasWhere Then
            If Not first Then r.Add(New Tok(TokKind.Word, "AND"))
            r.Add(New Tok(TokKind.Op, "(")) : r.AddRange(t.Skip(wh + 1)) : r.Add(New Tok(TokKind.Op, ")"))
        End If
        Return r
    End Function

    Private Function TableInfo(table As String) As Dictionary(Of String, ColDecl)
        Return TableCache.GetOrAdd(dbPath & "|" & table, Function(k)
                                                              Dim r As New Dictionary(Of String, ColDecl)(StringComparer.OrdinalIgnoreCase)
                                                              Using cmd = Conn.CreateCommand()
                                                                  cmd.CommandText = "SELECT name, type, ""notnull"", pk FROM pragma_table_info(@t)"
                                                                  cmd.Parameters.AddWithValue("@t", table)
                                                                  Using rd = cmd.ExecuteReader()
                                                                      While rd.Read()
                                                                          r(rd.GetString(0)) = New ColDecl With {.Decl = rd.GetString(1), .NotNull = rd.GetInt64(2) <> 0, .Pk = rd.GetInt64(3) <> 0}
                                                                      End While
                                                                  End Using
                                                              End Using
                                                              Return r
                                                          End Function)
    End Function

    Private Function ToSqlite(v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is DateTime Then Return CDate(v).ToString(Translate.Canonical, Inv)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Guid Then Return v.ToString().ToUpperInvariant()
        If TypeOf v Is String Then Return Translate.NormDateString(CStr(v))
        Return v
    End Function

    ' A statement SQLite runs after the rewrites: a result set, or a count of rows changed.
    Private Sub Query(src As List(Of Tok), results As List(Of StmtResult))
        Dim t = Translate.Rewrite(src)
        Dim kind = t(0).Text.ToUpperInvariant()
        If kind = "DELETE" AndAlso t.Count > 1 AndAlso Not t(1).IsWord("FROM") Then t.Insert(1, New Tok(TokKind.Word, "FROM"))
        If kind = "UPDATE" Then t = FixUpdateFrom(t)
        Dim isSelect = kind = "SELECT" OrElse (kind = "WITH" AndAlso t.Any(Function(x) x.IsWord("SELECT")) AndAlso Not t.Any(Function(x) x.IsWord("UPDATE", "DELETE", "INSERT")))
        If fmtOnly AndAlso Not isSelect Then Return
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = Translate.Emit(t)
            If Trace Then Console.Error.WriteLine("  -> " & cmd.CommandText)
            For Each v In t.Where(Function(x) x.Kind = TokKind.Var).Select(Function(x) x.Text.ToLowerInvariant()).Distinct()
                cmd.Parameters.AddWithValue(v, ToSqlite(GetVar(v)))
            Next
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then
                    Dim cc As UShort = If(kind = "INSERT", &HC3US, If(kind = "UPDATE", &HC5US, If(kind = "DELETE", &HC4US, 0US)))
                    results.Add(New StmtResult With {.Count = rd.RecordsAffected, .CurCmd = cc})
                    Return
                End If
                Dim cols As New List(Of ColInfo)()
                Dim schema = rd.GetSchemaTable()
                Dim decided As New List(Of Boolean)()
                For i = 0 To rd.FieldCount - 1
                    Dim c As New ColInfo With {.Name = rd.GetName(i)}
                    ' An alias containing a space, such as AS [Full Name], is sent unnamed here,
                    ' while SQL Server keeps the alias.
                    If c.Name.IndexOfAny({"("c, " "c, "'"c}) >= 0 OrElse (c.Name.Length > 0 AndAlso Char.IsDigit(c.Name(0))) Then c.Name = ""
                    Dim sr = schema.Rows(i)
                    Dim bt = If(TypeOf sr("BaseTableName") Is DBNull, Nothing, CStr(sr("BaseTableName")))
                    Dim bc = If(TypeOf sr("BaseColumnName") Is DBNull, Nothing, CStr(sr("BaseColumnName")))
                    Dim ok = False
                    If bt IsNot Nothing AndAlso bc IsNot Nothing AndAlso Not bt.StartsWith("sqlite_") Then
                        Dim info = TableInfo(bt)
                        Dim cd As ColDecl = Nothing
                        If info.TryGetValue(bc, cd) AndAlso Translate.MapDeclared(cd.Decl, c) Then
                            ok = True
                            c.BaseTable = bt : c.BaseColumn = bc
                            c.Nullable = Not (cd.NotNull OrElse cd.Pk)
                            c.IsKey = cd.Pk
                            c.Identity = cd.Pk AndAlso cd.Decl = "INTEGER"
                        End If
                    End If
                    cols.Add(c) : decided.Add(ok)
                Next
                Dim rows As New List(Of Object())()
                If Not fmtOnly Then
                    While rd.Read()
                        Dim vals(rd.FieldCount - 1) As Object
                        rd.GetValues(vals)
                        rows.Add(vals)
                    End While
                End If
                For i = 0 To cols.Count - 1
                    If Not decided(i) Then Dim ii = i : Translate.InferKind(cols(i), rows.Select(Function(r) r(ii)))
                Next
                For Each r In rows
                    For i = 0 To cols.Count - 1
                        r(i) = Translate.Coerce(cols(i), r(i))
                    Next
                Next
                results.Add(New StmtResult With {.Cols = cols, .Rows = rows, .Count = rows.Count, .Browse = browse})
            End Using
        End Using
    End Sub
End Class

' Functions T-SQL has and SQLite lacks.
Public Module Functions
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Private Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Private Function AddPart(part As String, n As Long, d As DateTime) As DateTime
        Select Case part
            Case "year", "yy", "yyyy" : Return d.AddYears(CInt(n))
            Case "quarter", "qq", "q" : Return d.AddMonths(CInt(n) * 3)
            Case "month", "mm", "m" : Return d.AddMonths(CInt(n))
            Case "week", "wk", "ww" : Return d.AddDays(n * 7)
            Case "hour", "hh" : Return d.AddHours(n)
            Case "minute", "mi", "n" : Return d.AddMinutes(n)
            Case "second", "ss", "s" : Return d.AddSeconds(n)
            Case "millisecond", "ms" : Return d.AddMilliseconds(n)
            ' An unknown date part adds days here, where SQL Server rejects it.
            Case Else : Return d.AddDays(n)
        End Select
    End Function

    Private Function DiffPart(part As String, a As DateTime, b As DateTime) As Long
        Select Case part
            Case "year", "yy", "yyyy" : Return b.Year - a.Year
            Case "quarter", "qq", "q" : Return (b.Year - a.Year) * 4 + (b.Month - 1) \ 3 - (a.Month - 1) \ 3
            Case "month", "mm", "m" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "week", "wk", "ww" : Return CLng(Math.Floor((b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).TotalDays / 7))
            Case "hour", "hh" : Return CLng(Math.Floor((New DateTime(b.Year, b.Month, b.Day, b.Hour, 0, 0) - New DateTime(a.Year, a.Month, a.Day, a.Hour, 0, 0)).TotalHours))
            Case "minute", "mi", "n" : Return CLng(Math.Floor((b.AddSeconds(-b.Second).AddMilliseconds(-b.Millisecond) - a.AddSeconds(-a.Second).AddMilliseconds(-a.Millisecond)).TotalMinutes))
            Case "second", "ss", "s" : Return CLng(Math.Floor((b.AddMilliseconds(-b.Millisecond) - a.AddMilliseconds(-a.Millisecond)).TotalSeconds))
            ' millisecond and ms have no case above, so DATEDIFF(ms, a, b) returns whole days
            ' here, unlike SQL Server.
            Case Else : Return CLng((b.Date - a.Date).TotalDays)
        End Select
    End Function

    Private Function DatePart(part As String, d As DateTime) As Long
        Select Case part
            Case "year", "yy", "yyyy" : Return d.Year
            Case "month", "mm", "m" : Return d.Month
            Case "day", "dd", "d" : Return d.Day
            Case "hour", "hh" : Return d.Hour
            Case "minute", "mi", "n" : Return d.Minute
            Case "second", "ss", "s" : Return d.Second
            Case "weekday", "dw" : Return CInt(d.DayOfWeek) + 1
            Case "dayofyear", "dy", "y" : Return d.DayOfYear
            ' quarter, week and millisecond land here and give the day of the month:
            ' DATEPART(quarter, d) for the 15th of May returns 15, not 2.
            Case Else : Return d.Day
        End Select
    End Function

    Private Function Dt(v As Object) As Object
        Return Translate.ToDate(v)
    End Function

    Private Function Canon(d As DateTime) As String
        Return d.ToString(Translate.Canonical, Inv)
    End Function

    Public Sub Register(c As SqliteConnection)
        c.CreateFunction(Of Object)("getdate", Function() Canon(DateTime.Now))
        c.CreateFunction(Of Object)("getutcdate", Function() Canon(DateTime.UtcNow))
        c.CreateFunction(Of Object)("newid", Function() Guid.NewGuid().ToString().ToUpperInvariant())
        c.CreateFunction(Of Object, Object)("normdate", Function(v) If(IsNull(Dt(v)), DBNull.Value, CObj(Canon(CDate(Dt(v))))), True)
        c.CreateFunction(Of Object, Object)("len", Function(v) If(IsNull(v), DBNull.Value, CObj(CLng(Convert.ToString(v, Inv).TrimEnd(" "c).Length))), True)
        c.CreateFunction(Of Object, Object)("quotename", Function(v) If(IsNull(v), DBNull.Value, CObj("[" & Convert.ToString(v, Inv).Replace("]", "]]") & "]")), True)
        c.CreateFunction(Of Object, Object)("year", Function(v) If(IsNull(Dt(v)), DBNull.Value, CObj(CLng(CDate(Dt(v)).Year))), True)
        c.CreateFunction(Of Object, Object)("month", Function(v) If(IsNull(Dt(v)), DBNull.Value, CObj(CLng(CDate(Dt(v)).Month))), True)
        c.CreateFunction(Of Object, Object)("day", Function(v) If(IsNull(Dt(v)), DBNull.Value, CObj(CLng(CDate(Dt(v)).Day))), True)
        ' A negative length gives an empty string here; SQL Server's LEFT raises an error.
        c.CreateFunction(Of Object, Object, Object)("t_left", Function(s, n) If(IsNull(s) OrElse IsNull(n), DBNull.Value, CObj(New String(Convert.ToString(s, Inv).Take(CInt(n)).ToArray()))), True)
        c.CreateFunction(Of Object, Object, Object)("t_right", Function(s, n)
                                                                    If IsNull(s) OrElse IsNull(n) Then Return DBNull.Value
                                                                    Dim x = Convert.ToString(s, Inv)
                                                                    Return x.Substring(Math.Max(0, x.Length - CInt(n)))
                                                                End Function, True)
        c.CreateFunction(Of Object)("charindex", Function(a As Object())
                                                     If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                                     Dim start = If(a.Length > 2 AndAlso Not IsNull(a(2)), Math.Max(1, CInt(a(2))), 1)
                                                     Dim s = Convert.ToString(a(1), Inv)
                                                     If start > s.Length Then Return 0L
                                                     ' The search always ignores case, whatever the
                                                     ' collation, and an empty search string returns the
                                                     ' start position (1 by default) where SQL Server's
                                                     ' CHARINDEX returns 0.
                                                     Return CLng(s.IndexOf(Convert.ToString(a(0), Inv), start - 1, StringComparison.OrdinalIgnoreCase) + 1)
                                                 End Function, True)
        c.CreateFunction(Of Object)("stuff", Function(a As Object())
                                                 If IsNull(a(0)) Then Return DBNull.Value
                                                 Dim s = Convert.ToString(a(0), Inv)
                                                 Dim st = CInt(a(1)), ln = CInt(a(2))
                                                 If st < 1 OrElse st > s.Length OrElse ln < 0 Then Return DBNull.Value
                                                 Return s.Substring(0, st - 1) & If(IsNull(a(3)), "", Convert.ToString(a(3), Inv)) & s.Substring(Math.Min(s.Length, st - 1 + ln))
                                             End Function, True)
        c.CreateFunction(Of Object)("dateadd", Function(a As Object())
                                                   If IsNull(a(1)) OrElse IsNull(Dt(a(2))) Then Return DBNull.Value
                                                   Return Canon(AddPart(CStr(a(0)), Convert.ToInt64(a(1)), CDate(Dt(a(2)))))
                                               End Function, True)
        c.CreateFunction(Of Object)("datediff", Function(a As Object())
                                                    If IsNull(Dt(a(1))) OrElse IsNull(Dt(a(2))) Then Return DBNull.Value
                                                    Return DiffPart(CStr(a(0)), CDate(Dt(a(1))), CDate(Dt(a(2))))
                                                End Function, True)
        c.CreateFunction(Of Object)("datepart", Function(a As Object())
                                                    If IsNull(Dt(a(1))) Then Return DBNull.Value
                                                    Return DatePart(CStr(a(0)), CDate(Dt(a(1))))
                                                End Function, True)
        ' geography::Point(lat1, long1, srid).STDistance(geography::Point(lat2, long2, srid)): great-circle metres on the WGS84 sphere
        c.CreateFunction(Of Object)("geodist", Function(a As Object())
                                                   ' The SRIDs in a(2) and a(5) are never compared,
                                                   ' while SQL Server returns NULL when they differ and
                                                   ' measures on the ellipsoid.
                                                   If a.Take(6).Any(Function(x) IsNull(x)) Then Return DBNull.Value
                                                   Dim rad = Math.PI / 180
                                                   Dim la1 = Convert.ToDouble(a(0), Inv) * rad, lo1 = Convert.ToDouble(a(1), Inv) * rad
                                                   Dim la2 = Convert.ToDouble(a(3), Inv) * rad, lo2 = Convert.ToDouble(a(4), Inv) * rad
                                                   Dim h = Math.Sin((la2 - la1) / 2) ^ 2 + Math.Cos(la1) * Math.Cos(la2) * Math.Sin((lo2 - lo1) / 2) ^ 2
                                                   Return 2 * 6378137.0 * Math.Asin(Math.Min(1, Math.Sqrt(h)))
                                               End Function, True)
    End Sub
End Module
