Imports System.Data.SqlClient

''' <summary>
''' Moves teachers to Career Gap status under two rules and writes one log item per change.
''' </summary>
Public Class SetNotWorkedStatus

    Private connectionString As String

    Sub New(ByVal connect As String)
        connectionString = connect
    End Sub

    Public Sub Run()
        Dim adapter As SqlDataAdapter = Nothing
        Try
            Dim sql As String
            Dim initDate As String
            Dim dt As DataTable

            'This is two calls. 
            '1 The first changes the status of any teacher who has not been on an assignment FOR MORE THAN 88 DAYS (13 WEEKS)
            'and has an online status and has not had their status changed to 'career gap' in the last 88 days
            '2 PLUS all those with a seemingly invalid barred status (Not worked/had assignments). Meaning they have already
            'gone through a DBS certification process and are still available!
            '**************************************
            'Here we set a date of say 88 days ago from today.
            Dim dayze As DateTime = Date.Today
            dayze = dayze.AddDays(-88)
            ' This is an ISO 8601 string, cut off at midnight 88 days before today. It is passed
            ' to both queries as @initDate.
            initDate = dayze.ToString("yyyy-MM-ddT00:00:00")

            ' ROW_NUMBER keeps one row per ContactId, the one with the latest
            ' Availability.EndDate. That row is kept only if it ended before the cutoff.
            sql = "WITH MyRowSet AS (SELECT Contacts.DisplayName,Availability.EndDate,Contacts.ContactStatus,Contacts.ContactId,Contacts.DateStatusChanged,
            ROW_NUMBER() OVER (PARTITION BY Contacts.ContactId ORDER BY Contacts.DisplayName, Availability.EndDate DESC) AS RowNum 
            FROM Contracts2 INNER JOIN 
            	Availability ON Contracts2.ContractId = Availability.ContractId INNER JOIN Contacts ON Contracts2.OperativeId = Contacts.ContactId) 
            SELECT * FROM MyRowSet 
            WHERE RowNum <= 1 and EndDate <@initDate 
            AND (ContactStatus='online' OR ContactStatus='disclaimer' OR ContactStatus like '%DBS') 
            AND (DateStatusChanged<@initDate OR DateStatusChanged is null)"

            'This searches for contacts with an invalid dbs status They are already barred and CG status so back to being CG. IE they have been a teacher!
            Dim sql2 As String = "SELECT DISTINCT Contacts.ContactId FROM Contacts INNER JOIN 
                                             Certifications ON Contacts.ContactId = Certifications.ContactId INNER JOIN 
                                             Certificates ON Certifications.CertificateId = Certificates.CertificateId 
                                             WHERE ((Contacts.ContactStatus= 'online' OR Contacts.ContactStatus= 'disclaimer' OR Contacts.ContactStatus like '%DBS') 
                                             AND Certificates.Certificate LIKE 'barred ch%') AND (Certifications.IssueDate < @initDate) 
                                             AND NOT EXISTS (SELECT ContractId FROM Contracts2 WHERE (Contracts2.OperativeId = Contacts.ContactId))"

            dt = New DataTable

            Using Connection As New SqlConnection(connectionString)
                Connection.Open()
                adapter = New SqlDataAdapter(sql, Connection)
                adapter.SelectCommand.Parameters.AddWithValue("@initDate", initDate)
                ' Applies to the rule 1 command only. The command created for rule 2 keeps the
                ' default of 30 seconds.
                adapter.SelectCommand.CommandTimeout = 180
                adapter.MissingSchemaAction = MissingSchemaAction.Add
                adapter.Fill(dt)
                EventLog1.WriteEntry("Career Gap Status changes - Rule 1 " + dt.Rows.Count.ToString)
                If dt.Rows.Count >= 0 Then
                    Dim logSubject As String = "Status changed to Career Gap after no assignments for 88 days."
                    ' If rule 1 fails, rule 2 is not run.
                    If Not SetStatus(dt, logSubject, Connection) Then Exit Sub
                End If
                ' The same table is reused. Rule 2 only returns ContactId, the one column
                ' SetStatus reads.
                dt.Rows.Clear()
                adapter.SelectCommand = New SqlCommand(sql2, Connection)
                adapter.SelectCommand.Parameters.AddWithValue("@initDate", initDate)
                adapter.Fill(dt)
                EventLog1.WriteEntry("Career Gap Status changes - Rule 2 " + dt.Rows.Count.ToString)
                If dt.Rows.Count >= 0 Then
                    Dim logsubject As String = "Status changed to Career Gap. Teacher never assigned by Contoso Staffing and Barring certification issued more than 88 days ago."
                    If Not SetStatus(dt, logsubject, Connection) Then Exit Sub
                End If
                Connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SetNotWorkedStatus " + ex.ToString)
            Exit Sub
        Finally
            If adapter IsNot Nothing Then adapter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Each row of dt must have a ContactId column. Returns False after logging if any statement
    ''' fails.
    ''' </summary>
    Private Function SetStatus(ByRef dt As DataTable, ByVal logSubject As String, ByRef Connection As SqlConnection) As Boolean
        Dim sq As String = "Update Contacts Set ContactStatus ='Career Gap',DateStatusChanged=@dateChanged Where ContactId=@contactId"
        Dim logsq As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject, Type, ShortUser, Icon, HasLogData) Values
                                    (@logItemId, @itemId,@logDate,@subject,0,'Admin',1,'false')"
        ' Both the status change date and the log date are today at 08:00.
        Dim dayze As String = Date.Today.ToString("yyyy-MM-ddT08:00:00")

        Dim cmd As SqlCommand = Nothing
        Dim tran As SqlTransaction = Nothing
        Try
            cmd = New SqlCommand("", Connection)
            tran = Connection.BeginTransaction()
            cmd.Transaction = tran

            ' All statements run in one transaction. All status updates run before any log inserts, and a
            ' failure part way through rolls back every row.
            For Each dr As DataRow In dt.Rows
                cmd.CommandText = sq
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@dateChanged", dayze)
                cmd.Parameters.AddWithValue("@contactId", dr("ContactId").ToString)
                cmd.ExecuteNonQuery()
            Next

            For Each dr As DataRow In dt.Rows
                cmd.CommandText = logsq
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@logItemId", GetStringKey)
                cmd.Parameters.AddWithValue("@itemId", dr("ContactId").ToString)
                cmd.Parameters.AddWithValue("@logDate", dayze)
                cmd.Parameters.AddWithValue("@subject", logSubject)
                cmd.ExecuteNonQuery()
            Next
            tran.Commit()
            Return True
        Catch ex As Exception
            EventLog1.WriteEntry("SetNotWorkedStatus/SetStatus " + ex.ToString)
            Return False
        Finally
            cmd.Dispose()
            If tran IsNot Nothing Then tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The key is 100000 to 999998, a dash, 1000 to 9998, a dash, then the two-digit year and the
    ''' unpadded day of year. Its length therefore varies.
    ''' </summary>
    Private Function GetStringKey() As String
        Try
            Return RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999).ToString & "-" & Date.Today.ToString("yy") & Date.Today.DayOfYear.ToString
        Catch
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
