' Stands in for SQL Server: a TDS server handing the SQL to SQLite.
Module Program
    Sub Main(args As String())
        Dim c As New Microsoft.Data.Sqlite.SqliteConnection("Data Source=:memory:")
        c.Open()
        Dim cmd = c.CreateCommand() : cmd.CommandText = "select sqlite_version()"
        Console.WriteLine(cmd.ExecuteScalar())
    End Sub
End Module
