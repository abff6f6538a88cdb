Imports System.Data.SqlClient

''' <summary>
''' Moves available candidates whose assignment (a Contracts2 row with them as the operative) runs today
''' to 'On Assignment' status, and back to 'online' when none runs, and writes one log item per change.
''' </summary>
Public Class AssignmentStatus

    ''' <summary>
    ''' Connection string given to the constructor; each SetCandidateStatus call opens its own
    ''' connection with it and closes it before returning.
    ''' </summary>
    Private connectionString As String

    Sub New(ByVal connect As String)
        connectionString = connect
    End Sub

    ''' <summary>
    ''' Reads every change into one DataTable first, then sends each row's UPDATE and log INSERT as
    ''' separate commands, so an exception stops at that row and keeps the changes and log items of
    ''' the rows before it.
    ''' </summary>
    Public Sub SetCandidateStatus()
        ' Correlated on Contacts.ContactId and pasted into both halves of sql: an assignment runs
        ' when StartDate <= @today <= EndDate, both ends inclusive.
        Dim running As String = "SELECT ContractId FROM Contracts2 WHERE Contracts2.OperativeId = Contacts.ContactId AND Contracts2.StartDate <= @today AND Contracts2.EndDate >= @today"
        ' The statuses that the Career Gap rules treat as available, or Career Gap, go to On Assignment;
        ' On Assignment with no assignment running goes back to online.
        Dim sql As String = "SELECT ContactId, @status AS NewStatus FROM Contacts WHERE Descriptor = 2 AND EXISTS (" & running & ")
                             AND (ContactStatus IN ('online', 'disclaimer', 'Career Gap') OR ContactStatus like '%DBS')
                             UNION SELECT ContactId, 'online' FROM Contacts WHERE ContactStatus = @status AND NOT EXISTS (" & running & ")"
        Dim sq As String = "Update Contacts Set ContactStatus = @status, DateStatusChanged=@dateChanged Where ContactId=@contactId"
        Dim logsq As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject, Type, ShortUser, Icon, HasLogData) Values
                                    (@logItemId, @itemId, @logDate, @subject, 0, 'Admin', 1, 'false')"
        ' Today's date with a fixed 08:00 time, used as both DateStatusChanged and LogDate for
        ' every row of this run.
        Dim dayze As String = Date.Today.ToString("yyyy-MM-ddT08:00:00")
        Try
            Dim dt As New DataTable
            Using Connection As New SqlConnection(connectionString)
                Connection.Open()
                Using adapter As New SqlDataAdapter(sql, Connection)
                    adapter.SelectCommand.Parameters.AddWithValue("@today", Date.Today.ToString("yyyy-MM-ddT00:00:00"))
                    ' One parameter is both the new status of the first half and the status
                    ' matched by the second, so a candidate moved there on one run can be moved
                    ' back on a later one.
                    adapter.SelectCommand.Parameters.AddWithValue("@status", "On Assignment")
                    adapter.Fill(dt)
                End Using
                ' The count is logged before any update runs, so it counts planned changes, not
                ' completed ones.
                EventLog1.WriteEntry("Assignment Status changes " + dt.Rows.Count.ToString)
                ' One command is reused for both statements, so CommandText and the parameters are
                ' reset before each.
                Using cmd As New SqlCommand("", Connection)
                    For Each dr As DataRow In dt.Rows
                        cmd.CommandText = sq
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@status", dr("NewStatus").ToString)
                        cmd.Parameters.AddWithValue("@dateChanged", dayze)
                        cmd.Parameters.AddWithValue("@contactId", dr("ContactId").ToString)
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = logsq
                        cmd.Parameters.Clear()
                        ' Six random digits, a dash, four random digits, a dash, the two-digit
                        ' year, then the day of year without padding (one to three digits).
                        cmd.Parameters.AddWithValue("@logItemId", RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999).ToString & "-" & Date.Today.ToString("yy") & Date.Today.DayOfYear.ToString)
                        cmd.Parameters.AddWithValue("@itemId", dr("ContactId").ToString)
                        cmd.Parameters.AddWithValue("@logDate", dayze)
                        cmd.Parameters.AddWithValue("@subject", If(dr("NewStatus").ToString = "online", "Status changed to online: no assignment runs today.", "Status changed to On Assignment: an assignment runs today."))
                        cmd.ExecuteNonQuery()
                    Next
                End Using
            End Using
        Catch ex As Exception
            ' The exception is written to the event log and not rethrown, so the caller sees no
            ' failure.
            EventLog1.WriteEntry("AssignmentStatus " + ex.ToString)
        End Try
    End Sub

End Class
