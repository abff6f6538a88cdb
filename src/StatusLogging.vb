' Moves pending journal entries into the log table as soon as an instance is built: the
' constructor stores the connection string and immediately runs CreateLogs. CreateLogs reads the
' Journal rows with event 54 registered up to the end of today. For each row it writes a LogItems
' row and then deletes the journal row, using one command on one open connection. GetStringKey
' supplies each new log item's key, and failures are written to RRdata.EventLog1 rather than
' thrown, so database errors do not escape the constructor.
Imports System.Runtime.CompilerServices
Imports Microsoft.WindowsAzure.Storage
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports GarteLix.SSJsonModel

Public Class StatusLogging
    Private connectionString As String

    Public Sub New(connect As String)
        connectionString = connect
        CreateLogs()
    End Sub

    Private Sub CreateLogs()
        Dim JournalData As DataTable = New DataTable
        Dim command As SqlCommand = Nothing
        ' The cutoff is today's date at 23:59:59, so rows registered at any time today are
        ' included.
        Dim SQLSelect As String = String.Format("SELECT * From Journal Where event=54 AND RegDate <= '{0:yyyy-MM-ddT23:59:59}'", Date.Today)
        ' Type, ShortUser, Icon, HasLogData and Highlight are fixed literals; only the key, item
        ' id, date and subject vary per row.
        Dim sqlInsert As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject, Type, ShortUser, Icon, HasLogData, Highlight)
                                        Values(@LogItemId,@ItemId,@LogDate,@Subject,0,'Admin',1,'False',1)"
        Dim sqlJournalDelete As String = "Delete From Journal Where EventId=@EventId"

        Try
            Using sqlConnection As New SqlConnection(connectionString)
                sqlConnection.Open()
                Dim adapter As New SqlDataAdapter(SQLSelect, sqlConnection)
                adapter.MissingSchemaAction = MissingSchemaAction.Add
                adapter.Fill(JournalData)
                adapter.Dispose()
                ' With no matching rows, nothing is inserted or deleted and no command is ever
                ' created.
                If JournalData.Rows.Count = 0 Then
                    sqlConnection.Close()
                    Exit Sub
                End If
                For Each J As DataRow In JournalData.Rows
                    ' One command is created lazily and reused for both statements of every row.
                    If command Is Nothing Then
                        command = sqlConnection.CreateCommand
                    End If
                    command.CommandText = sqlInsert
                    ' Insert and delete share this command, so parameters must be cleared before
                    ' each statement or the previous statement's parameters would be sent too.
                    command.Parameters.Clear()
                    command.Parameters.AddWithValue("@LogItemId", GetStringKey)
                    command.Parameters.AddWithValue("@ItemId", J("EntityId").ToString)
                    ' Only the registration date is kept; the time is always set to 10:00:00.
                    command.Parameters.AddWithValue("@LogDate", CDate(J("RegDate")).ToString("yyyy-MM-ddT10:00:00"))
                    command.Parameters.AddWithValue("@Subject", J("Text").ToString)
                    command.ExecuteNonQuery()
                    ' A journal row is deleted only after its insert ran; if the insert throws,
                    ' the loop stops and that row remains for the next run.
                    command.CommandText = sqlJournalDelete
                    command.Parameters.Clear()
                    command.Parameters.AddWithValue("@EventId", J("EventId").ToString)
                    command.ExecuteNonQuery()
                Next
                sqlConnection.Close()
            End Using
        Catch ex As Exception
            ' No transaction wraps the loop, so rows handled before the failure stay inserted and
            ' deleted.
            RRdata.EventLog1.WriteEntry("StatusLogging " & ex.ToString)
        Finally
            If command IsNot Nothing Then command.Dispose()
            JournalData.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a key from six random digits, four random digits, then the years since 2000 followed
    ''' by the unpadded day of year; Next excludes its upper bound, so the random parts range over
    ''' 100000–999998 and 1000–9998.
    ''' </summary>
    Private Function GetStringKey() As String
        Try
            Return RRdata.RandomNo.Next(100000, 999999).ToString & "-" & RRdata.RandomNo.Next(1000, 9999).ToString & "-" & (Date.Now.Year - 2000).ToString & Date.Now.DayOfYear.ToString
        Catch ex As Exception
            ' If building the key throws, the current time as an OLE Automation date string is
            ' used instead.
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
