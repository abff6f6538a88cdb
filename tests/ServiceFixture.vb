Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Tcp
Imports System.Threading

''' <summary>
''' Starts the service once, through its own OnStart, against the stand-ins that tests/run starts.
''' </summary>
Public Class ServiceFixture
    Public ReadOnly Service As New TestService

    Public Sub New()
        Service.Start()
    End Sub
End Class

Public Class TestService
    Inherits Service1

    Public Sub Start()
        OnStart(Nothing)
    End Sub

    ''' <summary>One Timer2 tick: its daily branch on a new day, else its regular round.</summary>
    Public Sub Timer2Tick(Optional newDay As Boolean = False)
        RRdata.dayNumber = If(newDay, 0, Date.Now.DayOfYear)
        GetType(Service1).GetMethod("Timer2_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Me, {Nothing, Nothing})
    End Sub
End Class

<CollectionDefinition("service")>
Public Class ServiceCollection
    Implements ICollectionFixture(Of ServiceFixture)
End Class

''' <summary>
''' Rows in and out of the stand-in database, with parameters @p0, @p1, ...
''' </summary>
Public Module Db
    Public Function Exec(sql As String, ParamArray values() As Object) As Integer
        Using cn As New SqlConnection(RRdata.ConnectString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Table(sql As String, ParamArray values() As Object) As DataTable
        Using cn As New SqlConnection(RRdata.ConnectString), da As New SqlDataAdapter(sql, cn)
            For i = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim dt = Table(sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>A proxy to the service's SingleCall object of type T, over its TCP channel (TCPChannelNo1 of tests/app.config).</summary>
    Public Function Remote(Of T)() As T
        SyncLock GetType(Db)
            If ChannelServices.GetChannel("tests-tcp") Is Nothing Then
                ChannelServices.RegisterChannel(New TcpClientChannel("tests-tcp", New BinaryClientFormatterSinkProvider), False)
            End If
        End SyncLock
        Return CType(Activator.GetObject(GetType(T), "tcp://127.0.0.1:28085/" & GetType(T).Name & ".rem"), T)
    End Function

    ''' <summary>Waits for what the service does in the background.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until = Environment.TickCount + seconds * 1000
        Do Until condition()
            If Environment.TickCount > until Then Return False
            Thread.Sleep(100)
        Loop
        Return True
    End Function

    ''' <summary>The event log's entries so far, as one text.</summary>
    Public Function EventLogText() As String
        Dim folder = Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE").Substring("local:".Length)
        Return String.Join(vbLf, Directory.GetFiles(folder, "*.log", SearchOption.AllDirectories).Select(Function(f) File.ReadAllText(f)))
    End Function
End Module
