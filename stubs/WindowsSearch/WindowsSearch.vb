' Stands in for Windows Search (the Search.CollatorDSO OLE DB provider): the OLE DB members that WDS1 and ReSkill2
' call, in System.Data.OleDb so their calls stay as written. No index: each query reads the text of every file
' under its SCOPE folder (other formats as the bytes' text) and counts the CONTAINS condition's hits in it.
Imports System.Collections.Generic
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public ReadOnly Property ConnectionString As String
        Friend Property IsOpen As Boolean

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            If ConnectionString.IndexOf("Search.CollatorDSO", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New InvalidOperationException("The OLE DB provider in '" & ConnectionString & "' is not registered on the local machine.")
            End If
            IsOpen = True
        End Sub

        Public Sub Close()
            IsOpen = False
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        ' The columns a query can select, as Windows Search names them.
        Private Shared ReadOnly Columns As String() = {"System.FileName", "System.DateCreated", "System.ItemFolderPathDisplay",
            "System.ItemPathDisplay", "System.Search.Rank", "System.Search.HitCount"}
        Private ReadOnly query As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(query As String, connection As OleDbConnection)
            Me.query = query
            Me.connection = connection
        End Sub

        ''' <summary>Adds one row per file under the SCOPE folder that meets the CONTAINS condition; returns the rows added.</summary>
        Public Function Fill(table As DataTable) As Integer
            ' The real OleDbDataAdapter.Fill opens a closed connection itself and closes it again
            ' afterwards. This stub throws instead.
            If connection Is Nothing OrElse Not connection.IsOpen Then Throw New InvalidOperationException("Fill requires an open connection.")
            Dim m = Regex.Match(query, "^\s*SELECT\s+(?:TOP\s+(?<top>\d+)\s+)?(?<cols>.+?)\s+FROM\s+SYSTEMINDEX\.\.SCOPE\(\)\s+WHERE\s+""SCOPE""\s*=\s*'file:(?<scope>(?:[^']|'')*)'\s+AND\s+CONTAINS\s*\(\s*'(?<cond>(?:[^']|'')*)'\s*\)\s*(?:ORDER\s+BY\s+(?<order>.+?))?\s*$",
                                RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            ' Any query outside this one shape fails here with an ArgumentException. The real
            ' provider reports query errors as OleDbException.
            If Not m.Success Then Throw New ArgumentException("Query not understood: " & query)
            Dim selected = m.Groups("cols").Value.Split(","c).Select(AddressOf Column).ToArray()
            Dim condition = New Condition(m.Groups("cond").Value.Replace("''", "'"))
            Dim folder = m.Groups("scope").Value.Replace("''", "'").Replace("\"c, Path.DirectorySeparatorChar)

            Dim found As New List(Of Object())
            If Directory.Exists(folder) Then
                For Each f In Directory.GetFiles(folder, "*", SearchOption.AllDirectories)
                    Dim hits = condition.Hits(File.ReadAllText(f))
                    If hits > 0 Then found.Add({Path.GetFileName(f), File.GetCreationTime(f), Path.GetDirectoryName(f), f, 0, hits})
                Next
            End If
            Dim most = If(found.Count = 0, 1, found.Max(Function(r) CInt(r(5))))
            For Each r In found
                r(4) = CInt(r(5)) * 1000 \ most
            Next

            Dim rows As IEnumerable(Of Object()) = found
            If m.Groups("order").Success Then
                Dim sorted As IOrderedEnumerable(Of Object()) = Nothing
                For Each part In m.Groups("order").Value.Split(","c)
                    Dim words = part.Trim().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim index = Array.IndexOf(Columns, Column(words(0)))
                    Dim key As Func(Of Object(), Object) = Function(r) r(index)
                    Dim descending = words.Length > 1 AndAlso words(1).Equals("DESC", StringComparison.OrdinalIgnoreCase)
                    If sorted Is Nothing Then
                        sorted = If(descending, found.OrderByDescending(key), found.OrderBy(key))
                    Else
                        sorted = If(descending, sorted.ThenByDescending(key), sorted.ThenBy(key))
                    End If
                Next
                rows = sorted
            End If
            If m.Groups("top").Success Then rows = rows.Take(Integer.Parse(m.Groups("top").Value))

            For Each name In selected
                If Not table.Columns.Contains(name) Then table.Columns.Add(name, If(name = "System.DateCreated", GetType(Date), If(name.StartsWith("System.Search."), GetType(Integer), GetType(String))))
            Next
            Dim added = 0
            For Each r In rows
                Dim row = table.NewRow()
                For Each name In selected
                    row(name) = r(Array.IndexOf(Columns, name))
                Next
                table.Rows.Add(row)
                added += 1
            Next
            Return added
        End Function

        Private Shared Function Column(name As String) As String
            Dim known = Columns.FirstOrDefault(Function(c) c.Equals(name.Trim(), StringComparison.OrdinalIgnoreCase))
            If known Is Nothing Then Throw New ArgumentException("Column not known: " & name.Trim())
            Return known
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' A CONTAINS condition: words and "quoted phrases" ("" inside a phrase is a quote), joined by AND and OR
    ''' (AND binds first, terms side by side are ANDed), in parentheses where needed. Matching ignores case.
    ''' </summary>
    Friend Class Condition
        Private ReadOnly tokens As New List(Of String)
        Private position As Integer

        Public Sub New(text As String)
            For Each t As Match In Regex.Matches(text, "\s*(""(?:[^""]|"""")*""|\(|\)|[^\s()""]+)")
                tokens.Add(t.Groups(1).Value)
            Next
        End Sub

        ''' <summary>The occurrences of the condition's terms in the text, or 0 where the condition is not met.</summary>
        Public Function Hits(text As String) As Integer
            position = 0
            Return AnyOf(text)
        End Function

        Private Function AnyOf(text As String) As Integer
            Dim total = AllOf(text)
            While Peek().Equals("OR", StringComparison.OrdinalIgnoreCase)
                position += 1
                total += AllOf(text)
            End While
            Return total
        End Function

        Private Function AllOf(text As String) As Integer
            Dim total = Term(text)
            Dim met = total > 0
            Do
                Dim t = Peek()
                If t = "" OrElse t = ")" OrElse t.Equals("OR", StringComparison.OrdinalIgnoreCase) Then Exit Do
                If t.Equals("AND", StringComparison.OrdinalIgnoreCase) Then position += 1
                Dim more = Term(text)
                met = met AndAlso more > 0
                total += more
            Loop
            Return If(met, total, 0)
        End Function

        Private Function Term(text As String) As Integer
            Dim t = Peek()
            position += 1
            If t = "(" Then
                Dim inner = AnyOf(text)
                If Peek() = ")" Then position += 1
                Return inner
            End If
            If t.StartsWith("""") Then t = t.Substring(1, t.Length - 2).Replace("""""", """")
            Dim words = t.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries).Select(Function(w) Regex.Escape(w))
            If Not words.Any() Then Return 0
            Return Regex.Matches(text, "(?<!\w)" & String.Join("\s+", words) & "(?!\w)", RegexOptions.IgnoreCase).Count
        End Function

        Private Function Peek() As String
            Return If(position < tokens.Count, tokens(position), "")
        End Function
    End Class

End Namespace
