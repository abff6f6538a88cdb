' Stands in for SQL Server: a TDS server handing the SQL to SQLite (this file: the listener).
' Usage: SqlServer <port> <dataFolder> <schemaScript.sql>
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer <port> <dataFolder> <schemaScript.sql>")
            Return 2
        End If
        Dim port = Integer.Parse(args(0))
        Dim folder = args(1), script = args(2)
        IO.Directory.CreateDirectory(folder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim conn As New TdsConnection(client, folder, script)
            Dim th As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function
End Module
