Imports System.Data.SqlClient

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

    ''' <summary>The event log's entries so far, as one text.</summary>
    Public Function EventLogText() As String
        Dim folder = Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE").Substring("local:".Length)
        Return String.Join(vbLf, Directory.GetFiles(folder, "*.log", SearchOption.AllDirectories).Select(Function(f) File.ReadAllText(f)))
    End Function
End Module
