' Moves consent decisions from an Azure table into the SQL contact database for one site. Run
' reads every PendingConsents row whose PartitionKey equals the site code and hands each one to
' UpdateGDPRStatus. It then deletes from the table only the rows whose update did not throw.
' UpdateGDPRStatus writes the contact status, a Journal row and a LogItems row, or passes
' unsubscribe decisions to ProcessUnsubscribe, which writes its own three statements. Both writers
' log and rethrow errors, which is how Run knows to keep a row, and both take one key from
' GetStringKey to link their Journal and LogItems rows.
Imports Microsoft.WindowsAzure.Storage
Imports Microsoft.WindowsAzure.Storage.Table
Imports System.Data.SqlClient

Public Class AzureTableInput

    Dim connectionString As String = Nothing

    Public Sub New(connect As String)
        connectionString = connect
    End Sub

    ''' <summary>
    ''' Errors reaching the storage account, running the query or deleting are caught by the outer
    ''' handler and logged, so Run does not throw to its caller. The storage connection comes from
    ''' the StorageConnectionString setting.
    ''' </summary>
    Public Sub Run(ByVal siteCode As String)
        Dim candidates As New List(Of ConsentRecord)
        Try

            ' Create Azure storage client
            Dim tableClient As CloudTableClient = CloudStorageAccount.Parse(Microsoft.Azure.CloudConfigurationManager.GetSetting("StorageConnectionString")).CreateCloudTableClient()
            ' Connect to PendingConsents table
            Dim table As CloudTable = tableClient.GetTableReference("PendingConsents")
            ' Create filter sitecode
            Dim scFilter As String = TableQuery.GenerateFilterCondition("PartitionKey", QueryComparisons.Equal, siteCode)

            ' ExecuteQuery follows the table's continuation tokens itself, so the loop sees every
            ' matching row and not just the first page. A site code with no rows leaves candidates
            ' empty and nothing is deleted.
            Dim query As TableQuery(Of ConsentRecord) = New TableQuery(Of ConsentRecord)().Where(scFilter)
            Dim qEntity As ConsentRecord
            ' Get all records in a partition
            For Each _ent As ConsentRecord In table.ExecuteQuery(query)
                qEntity = _ent
                Try
                    ' Add made consent to DB
                    UpdateGDPRStatus(qEntity.Name, qEntity.Id, qEntity.Consent)
                    ' load rows to list for deletion 
                    candidates.Add(_ent)
                Catch ex As Exception
                    ' Already logged; the row stays in the table for the next run
                End Try
            Next

            ' Is any rows to delete?
            If candidates.Count > 0 Then
                ' Delete 
                Dim op As TableOperation
                ' Only rows whose database update succeeded are deleted. Each delete is a separate request,
                ' and the first failure leaves the remaining rows for the next run.
                For Each _cand As ConsentRecord In candidates
                    ' The entity passed to Delete carries the ETag read by the query, so a row
                    ' changed in the table after it was read is refused, and the exception ends
                    ' the loop.
                    op = TableOperation.Delete(_cand)
                    table.Execute(op)
                Next
            End If

        Catch ex As Exception
            EventLog1.WriteEntry("GDPR table read error " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' consent is compared case-insensitively. Any value other than accept, delete or unsubscribe
    ''' returns without writing anything, but Run still deletes that row. Errors, including a Nothing
    ''' consent throwing at ToLower, are logged and rethrown, so Run keeps that row.
    ''' </summary>
    Private Sub UpdateGDPRStatus(ByVal name As String, ByVal Id As String, ByVal consent As String)

        Dim contactUpdate As String = "Update Contacts Set GDPRStatus = '{0}' Where ContactId=@ContactId"
        Dim contactUpdateDlt As String = "Update Contacts Set ContactStatus = 'Do Not Use', Newsletter='false', Restricted = '{0}' Where ContactId=@ContactId"
        ' Both inserts take the same key in {0}, so a Journal row and its LogItems row share
        ' EventId and LogItemId. Value {3} is logData, 0 or 1.
        Dim journalUpdate As String = "Insert Into Journal (EventId, EventDate, Event, Username, Text, EntityId, Name, Value ) Values ('{0}','{1}',43,'Admin','{2}',@ContactId,@Name, {3} )"
        Dim logItemsUpdate As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject,Type,ShortUser, Icon, HasLogData) Values('{0}',@ContactId,'{1}','GDPR Consent Decision: {2}',0,'Admin',1,'false')"

        Try
            Dim msg As String
            Dim logData As Integer = 0

            Select Case consent.ToLower
                Case "accept"
                    msg = "Consents Agreed"
                Case "delete"
                    msg = "Consents Denied"
                    ' logData becomes the Journal Value: 1 only for a delete decision while
                    ' deleteOnDeclined is set, otherwise 0.
                    If deleteOnDeclined Then
                        logData = 1
                    End If
                Case "unsubscribe"
                    ' Unsubscribe skips the GDPRStatus update. An error rethrown by
                    ' ProcessUnsubscribe is logged a second time by the handler below and rethrown
                    ' again to Run.
                    ProcessUnsubscribe(name, Id)
                    Return
                Case Else
                    msg = "Unknown"
                    Return
            End Select

            Using dbConnection1 As New SqlConnection(ConnectString)
                dbConnection1.Open()
                Dim dbcommand1 As New SqlCommand("", dbConnection1)
                ' Every Q in the table Id becomes a slash to form the ContactId, so an Id of "AQB"
                ' updates contact "A/B".
                dbcommand1.Parameters.AddWithValue("@ContactId", Id.Replace("Q", "/"))
                ' A Nothing name is sent as an empty string so that @Name always has a value.
                dbcommand1.Parameters.AddWithValue("@Name", If(name, String.Empty))

                ' Set contact GDPR status
                dbcommand1.CommandText = String.Format(contactUpdate, msg)
                dbcommand1.ExecuteNonQuery()
                ' Is delete required
                If String.Equals(consent.ToLower, "delete") Then
                    ' A delete decision runs this second update after the GDPRStatus one, with
                    ' setRestricted placed in the Restricted column.
                    dbcommand1.CommandText = String.Format(contactUpdateDlt, setRestricted)
                    dbcommand1.ExecuteNonQuery()

                End If

                ' Create unique code
                Dim keyCode As String = GetStringKey()
                ' The parameters added above stay on the command as CommandText changes, so each
                ' statement can use @ContactId and @Name. The statements run without a
                ' transaction: if a later one fails, the earlier ones stay written and Run keeps
                ' the row, so the next run repeats them.
                dbcommand1.CommandText = String.Format(journalUpdate, keyCode, Date.Now.ToString("yyyy-MM-dd HH:mm"), msg, logData.ToString)
                dbcommand1.ExecuteNonQuery()

                ' save log item
                dbcommand1.CommandText = String.Format(logItemsUpdate, keyCode, Date.Now.ToString("yyyy-MM-dd HH:mm"), msg)
                dbcommand1.ExecuteNonQuery()

                dbcommand1.Dispose()
                dbConnection1.Close()
            End Using

        Catch ex As Exception

            EventLog1.WriteEntry("GDPR status update error " & ex.ToString)
            Throw
        End Try
    End Sub

    Private Sub ProcessUnsubscribe(ByVal name As String, ByVal Id As String)
        Dim journalUpdate As String = "Insert Into Journal (EventId, EventDate, Event, Username, Text, EntityId, Name, Value ) Values ('{0}','{1}',46,'Admin','{2}',@ContactId,@Name, {3} )"
        Dim logItemsUpdate As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject,Type,ShortUser, Icon, HasLogData) Values('{0}',@ContactId,'{1}','UnSubscribe from receiving E-Mails',0,'Admin',1,'false')"
        ' Each run of this statement for a contact adds one more ! in front of its address, e.g.
        ' a@b becomes !a@b, then !!a@b.
        Dim contactUpdateDlt As String = "Update Contacts Set Newsletter = 'false', email='!'+ email Where ContactId=@ContactId"

        Try
            Using dbConnection1 As New SqlConnection(ConnectString)
                dbConnection1.Open()
                Dim dbcommand1 As New SqlCommand("", dbConnection1)
                dbcommand1.Parameters.AddWithValue("@ContactId", Id.Replace("Q", "/"))
                dbcommand1.Parameters.AddWithValue("@Name", If(name, String.Empty))
                ' Set unsubscribe and set email unsubscribed
                dbcommand1.CommandText = contactUpdateDlt
                dbcommand1.ExecuteNonQuery()

                ' Create unique code
                Dim keyCode As String = GetStringKey()

                ' Unlike the consent journal entry, this one uses event 46, the fixed text
                ' unsubscribe and Value 0.
                dbcommand1.CommandText = String.Format(journalUpdate, keyCode, Date.Now.ToString("yyyy-MM-dd HH:mm"), "unsubscribe", "0")
                dbcommand1.ExecuteNonQuery()

                ' save log item
                dbcommand1.CommandText = String.Format(logItemsUpdate, keyCode, Date.Now.ToString("yyyy-MM-dd HH:mm"))
                dbcommand1.ExecuteNonQuery()

                dbcommand1.Dispose()
                dbConnection1.Close()
            End Using

        Catch ex As Exception

            EventLog1.WriteEntry("Unsubscribe update error " & ex.ToString)
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Builds the shared key as a six-digit and a four-digit number from RandomNo joined by dashes,
    ''' then the year minus 2000 followed by the unpadded day of the year, so the key's length
    ''' changes with the day: day 5 adds one digit, day 150 adds three. If building it throws, the
    ''' current OLE Automation date is returned as text instead.
    ''' </summary>
    Private Function GetStringKey() As String
        Dim Key As String

        Try
            Key = RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999).ToString & "-" & (Now.Year - 2000).ToString & Now.DayOfYear.ToString
            Return Key

        Catch ex As Exception
            Key = Now.ToOADate.ToString
            Return Key
        End Try

    End Function

End Class

''' <summary>
''' The table rows read by Run. PartitionKey holds the site code that Run filters on, and
''' TableEntity fills Name, Id and Consent from columns of the same names.
''' </summary>
Public Class ConsentRecord
    Inherits TableEntity
    Public Property Name As String
    Public Property Id As String
    Public Property Consent As String
End Class
