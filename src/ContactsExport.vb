' Exports records flagged for export from three SQL Server tables (contacts joined with candidate
' data, bank details, and contracts) as JSON messages on an Amazon SQS queue. Each export pass
' loads the flagged rows into a DataTable, clears their Export flags, then turns each row into an
' object, serializes it with Json.NET and sends it. When a send succeeds, the pass writes a
' Journal row on the same open connection. All passes share one SQS client, which is created in
' the constructor and disposed at the end of ExportContracts, so ExportContracts must be the last
' pass run on an instance.
Imports System.Data.SqlClient
Imports Amazon
Imports Amazon.SQS
Imports Amazon.SQS.Model
Imports Newtonsoft.Json


Public Class ContactsExport

    Private connectionString As String
    ''' <summary>
    ''' Shared by all three export passes through SendMessage. ExportContracts disposes it but does
    ''' not set it to Nothing, so a send made after that pass uses the disposed client and ends in
    ''' SendMessage's Catch.
    ''' </summary>
    Private sqs As Amazon.SQS.IAmazonSQS
    Private awsURL As String

    Public Sub New(connect As String, url As String)
        connectionString = connect
        awsURL = url
        ' The region is fixed here. The queue itself is chosen per message from awsURL in
        ' SendMessage.
        sqs = Amazon.AWSClientFactory.CreateAmazonSQSClient(Amazon.RegionEndpoint.EUWest1)
    End Sub

    ''' <summary>
    ''' Runs the contact pass: fill, clear flags, then convert, send and journal each row. One row's
    ''' conversion or send failure is logged and the loop moves on to the next row.
    ''' </summary>
    Public Sub ExportContacts()
        Dim dt As New DataTable
        ' The inner join exports only contacts that have a Candidates row. A flagged contact with
        ' no candidate row is neither sent nor cleared.
        Dim sql1 As String = "Select Contacts.*, Candidates.DoB, Candidates.NINumber, Candidates.Nationality, Candidates.WorkPermitRequired, Candidates.HasWorkPermit, Candidates.PayRollNo, Candidates.Nationality2 FROM Contacts INNER JOIN Candidates ON Contacts.ContactId = Candidates.ContactId Where Contacts.Export='True'"
        Dim jsonText As String
        Try
            Using connection As New SqlConnection(connectionString)
                connection.Open()
                ' This command starts with empty text. ClearExportFlags gives it its UPDATE text
                ' and parameters.
                Dim cm As New SqlCommand("", connection)

                'load data into memory table to allow migration DB to be updated asynchronously
                Dim msaCont As New SqlDataAdapter(sql1, connection)
                ' Add lets Fill create the DataTable columns from the query result, because the
                ' table starts with no schema.
                msaCont.MissingSchemaAction = MissingSchemaAction.Add
                msaCont.Fill(dt)
                msaCont.Dispose()

                ' The flags of the rows read are cleared before any message is sent. A row that
                ' later fails conversion or sending stays cleared and is only reported in the
                ' event log, so the next run will not pick it up.
                ClearExportFlags(cm, "Contacts", "ContactId", dt)
                cm.Dispose()

                ' The rows are already in memory, so JournalRecord can run its inserts on the same
                ' connection while this loop runs.
                For Each dr As DataRow In dt.Rows
                    'send each contact record as a json message
                    jsonText = GetJsonContacts(dr)
                    If String.IsNullOrEmpty(jsonText) Then
                        EventLog1.WriteEntry("Json conversion failed for " & dr("DisplayName").ToString)
                    Else
                        Dim smr As SendMessageResponse = SendMessage(jsonText, "Contact")
                        If smr Is Nothing Then
                            EventLog1.WriteEntry("Error in Contact SendMessage - not sent " & dr("DisplayName").ToString)
                        Else
                            ' A Journal entry is written only after a successful send. It uses
                            ' event number 48, the display name as text and the ContactId as the
                            ' entity id.
                            JournalRecord(48, dr("DisplayName").ToString, dr("ContactId").ToString, connection)
                        End If
                    End If
                Next

                dt.Dispose()
                connection.Close()
            End Using

        Catch ex As Exception
            ' An exception in the opening, filling or clearing steps ends the whole pass here.
            ' Flags that were already cleared stay cleared.
            EventLog1.WriteEntry("Error in Export Contacts " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Clears the Export flag of the rows read, and of no other.
    ''' </summary>
    Private Sub ClearExportFlags(cm As SqlCommand, table As String, keyColumn As String, dt As DataTable)
        ' The table and key column names are written into the SQL text from the literals that
        ' callers pass. Only the row key is sent as a parameter.
        cm.CommandText = String.Format("Update {0} Set Export = 'false' Where {1} = @Id", table, keyColumn)
        For Each dr As DataRow In dt.Rows
            ' The single command is reused for every row, so the earlier row's @Id must be removed
            ' before the parameter is added again. An empty DataTable runs no UPDATE at all.
            cm.Parameters.Clear()
            cm.Parameters.AddWithValue("@Id", dr(keyColumn))
            cm.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Copies one joined contact row into a ContactEx and serializes it. It returns Nothing on any
    ''' exception, such as a missing column or a value that cannot be converted.
    ''' </summary>
    Private Function GetJsonContacts(ByRef dr As DataRow) As String
        Dim ce As New ContactEx
        Try
            ' ToString on a DBNull value gives an empty string, so nullable text columns become ""
            ' in the JSON rather than null.
            ce.ContactId = dr("ContactId").ToString
            ' Descriptor is assigned without a null check. It relies on converting the raw value
            ' to the property type, and a failed conversion goes to the Catch.
            ce.Descriptor = dr("Descriptor")
            ce.Username = dr("Username").ToString
            ce.FirstName = dr("FirstName").ToString
            ce.LastName = dr("LastName").ToString
            ce.DisplayName = dr("DisplayName").ToString
            ce.Type = dr("Type").ToString
            ce.Title = dr("Title").ToString
            ce.JobTitle = dr("JobTitle").ToString
            ce.Company = dr("Company").ToString
            ce.Department = dr("Department").ToString
            ce.Email = dr("Email").ToString
            ce.DirectTel = dr("DirectTel").ToString
            ce.MobileTel = dr("MobileTel").ToString
            ce.WorkTel = dr("WorkTel").ToString
            ce.HomeTel = dr("HomeTel").ToString
            ce.Address1 = dr("Address1").ToString
            ce.Address2 = dr("Address2").ToString
            ce.Address3 = dr("Address3").ToString
            ce.City = dr("City").ToString
            ce.County = dr("County").ToString
            ce.Postcode = dr("Postcode").ToString
            ce.Comments = dr("Comments").ToString
            ce.ContactStatus = dr("ContactStatus").ToString
            ce.Location = dr("Location").ToString
            ce.SubLocation = dr("SubLocation").ToString
            ' Numeric columns that may be null fall back to 0, and flag columns fall back to
            ' False. A null in the database and a stored zero or False therefore look the same in
            ' the JSON.
            If dr.IsNull("Longitude") Then
                ce.Longitude = 0
            Else
                ce.Longitude = dr("Longitude")
            End If
            If dr.IsNull("Latitude") Then
                ce.Latitude = 0
            Else
                ce.Latitude = dr("Latitude")
            End If
            If dr.IsNull("CandidateRef") Then
                ce.CandidateRef = 0
            Else
                ce.CandidateRef = dr("CandidateRef")
            End If
            ce.ImportKey = dr("ImportKey").ToString
            ce.Discipline = dr("Discipline").ToString
            ce.AlsoKnownAs = dr("AlsoKnownAs").ToString
            If dr.IsNull("CurrentSalary") Then
                ce.CurrentSalary = 0
            Else
                ce.CurrentSalary = dr("CurrentSalary")
            End If
            ce.TelTemplate = dr("TelTemplate").ToString
            ce.MobileTelTemplate = dr("MobileTelTemplate").ToString
            ce.HomeTelTemplate = dr("HomeTelTemplate").ToString
            If dr.IsNull("Newsletter") Then
                ce.Newsletter = False
            Else
                ce.Newsletter = dr("Newsletter")
            End If
            ' GDPRStatus is not read from the row. It is always sent as an empty string.
            ce.GDPRStatus = ""
            If dr.IsNull("DoB") Then
                ' A null DoB is replaced by the fixed placeholder date in this line, so the JSON
                ' always carries a date value.
                ce.DoB = New Date(1900, 1, 1)
            Else
                ce.DoB = dr("DoB")
            End If
            ce.NINumber = dr("NINumber").ToString
            ce.Nationality = dr("Nationality").ToString
            ce.Nationality2 = dr("Nationality2").ToString
            If dr.IsNull("WorkPermitRequired") Then
                ce.WorkPermitRequired = False
            Else
                ce.WorkPermitRequired = dr("WorkPermitRequired")
            End If
            If dr.IsNull("HasWorkPermit") Then
                ce.HasWorkPermit = False
            Else
                ce.HasWorkPermit = dr("HasWorkPermit")
            End If
            ' RegDate has no null check. A null or unconvertible value makes the whole row fail
            ' conversion.
            ce.RegDate = dr("RegDate")
            ce.ContactSource = dr("ContactSource").ToString
            ce.Sector = dr("Sector").ToString

            Return JsonConvert.SerializeObject(ce)
        Catch ex As Exception
            EventLog1.WriteEntry("Error in GetJsonContacts " & ex.ToString)
            ' A Nothing result makes the caller log "Json conversion failed" for this row and skip
            ' the send.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the same fill, clear, send and journal sequence as ExportContacts for BankDetails rows.
    ''' It leaves the SQS client open for the later contracts pass.
    ''' </summary>
    Public Sub ExportBankDetails()
        Dim dt As New DataTable
        Dim sql1 As String = "Select * From BankDetails Where Export='true'"
        Dim jsonText As String
        Try
            Using connection As New SqlConnection(connectionString)
                connection.Open()
                Dim cm As New SqlCommand("", connection)

                'load data into memory table to allow migration DB to be updated asynchronously
                Dim msaBank As New SqlDataAdapter(sql1, connection)
                msaBank.MissingSchemaAction = MissingSchemaAction.Add
                msaBank.Fill(dt)
                msaBank.Dispose()

                'then reset the export field
                ClearExportFlags(cm, "BankDetails", "BankDetailsId", dt)
                cm.Dispose()

                For Each dr As DataRow In dt.Rows
                    'send each bank record as a json message
                    Dim client As String = ""
                    jsonText = GetJsonBankRecord(dr)
                    If String.IsNullOrEmpty(jsonText) Then
                        ' dr(0) is the first column returned by Select *, so the log shows
                        ' whatever column comes first in BankDetails.
                        EventLog1.WriteEntry("Json conversion failed for bank details " & dr(0).ToString)
                    Else
                        Dim smr As SendMessageResponse = SendMessage(jsonText, "Bank")
                        If smr Is Nothing Then
                            EventLog1.WriteEntry("Error in bank details SendMessage - not sent " & dr(0).ToString)
                        Else
                            ' The bank journal entry uses event number 49, the empty client string
                            ' as text and the first column as the entity id.
                            JournalRecord(49, client, dr(0).ToString, connection)
                        End If
                    End If
                Next

            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("Error in Export Bank Details " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Every field goes through ToString, so null columns become empty strings. Only a missing
    ''' column or an exception during serialization returns Nothing.
    ''' </summary>
    Private Function GetJsonBankRecord(dr As DataRow) As String
        Dim bkItem As New BankingItem
        Try
            bkItem.BankDetailsId = dr("BankDetailsId").ToString
            bkItem.BankName = dr("BankName").ToString
            bkItem.BankAddr1 = dr("BankAddr1").ToString
            bkItem.BankAddr2 = dr("BankAddr2").ToString
            bkItem.BankAddr3 = dr("BankAddr3").ToString
            bkItem.BankPostCode = dr("BankPostCode").ToString
            bkItem.SortCode = dr("SortCode").ToString
            bkItem.AccountName = dr("AccountName").ToString
            bkItem.AccountNo = dr("AccountNo").ToString
            bkItem.RollNo = dr("RollNo").ToString
            bkItem.CISNo = dr("CISNo").ToString
            bkItem.SwiftAddress = dr("SwiftAddress").ToString
            bkItem.UTRPersonal = dr("UTRPersonal").ToString
            bkItem.UTRCompany = dr("UTRCompany").ToString
            bkItem.TaxStatus = dr("TaxStatus").ToString

            Return JsonConvert.SerializeObject(bkItem)
        Catch ex As Exception
            EventLog1.WriteEntry("Error in GetJsonBankRecord " & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Runs the contract pass. Its Finally disposes the shared queue client, so it must be the last
    ''' export called on this instance.
    ''' </summary>
    Public Sub ExportContracts()
        Dim dt As New DataTable
        ' The column list matches the fields that GetJsonContractRecord reads. ContractId comes
        ' first, so dr(0) in the log messages below is the ContractId.
        Dim sql1 As String = "Select ContractId, CompanyName, StartDate, EndDate, Username, Payplan, Description,Notes, " &
                             "ReportTo, Sector, SiteName, SiteReference, ChargeRate, PayRate, PAYE, IsExtension, Currency, " &
                             "EstimatedValue, OperativeId, RegDate From Contracts2 Where Export='true'"
        Dim jsonText As String
        Try
            Using connection As New SqlConnection(connectionString)
                connection.Open()
                Dim cm As New SqlCommand("", connection)

                'load data into memory table to allow migration DB to be updated asynchronously
                Dim msaContracts As New SqlDataAdapter(sql1, connection)
                msaContracts.MissingSchemaAction = MissingSchemaAction.Add
                msaContracts.Fill(dt)
                msaContracts.Dispose()

                'then reset the export field
                ClearExportFlags(cm, "Contracts2", "ContractId", dt)
                cm.Dispose()

                For Each dr As DataRow In dt.Rows
                    'send each contract record as a json message
                    jsonText = GetJsonContractRecord(dr)
                    If String.IsNullOrEmpty(jsonText) Then
                        EventLog1.WriteEntry("Json conversion failed for contract details " & dr(0).ToString)
                    Else
                        Dim smr As SendMessageResponse = SendMessage(jsonText, "Contract")
                        If smr Is Nothing Then
                            EventLog1.WriteEntry("Error in contract details SendMessage - not sent " & dr(0).ToString)
                        Else
                            ' The contract journal entry uses event number 50, the OperativeId as
                            ' text and the ContractId as the entity id.
                            JournalRecord(50, dr("OperativeId").ToString, dr("ContractId").ToString, connection)
                        End If
                    End If
                Next

            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("Error in Export Contract Details " & ex.ToString)
        Finally
            ' The queue client is disposed here, after the last pass (contracts).
            If sqs IsNot Nothing Then sqs.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a ContractItem from one row. Null StartDate and EndDate values are replaced by the
    ''' fixed placeholder date below. Any failure returns Nothing, which the caller logs as a
    ''' conversion failure.
    ''' </summary>
    Private Function GetJsonContractRecord(dr As DataRow) As String
        Dim cItem As New ContractItem
        Try
            cItem.ContractId = dr("ContractId").ToString
            cItem.CompanyName = dr("CompanyName").ToString

            If dr.IsNull("StartDate") Then
                cItem.StartDate = New Date(2000, 1, 1)
            Else
                cItem.StartDate = dr("StartDate")
            End If

            If dr.IsNull("EndDate") Then
                cItem.EndDate = New Date(2000, 1, 1)
            Else
                cItem.EndDate = dr("EndDate")
            End If

            cItem.Username = dr("Username").ToString
            ' Payplan, ChargeRate, PayRate, EstimatedValue and RegDate are assigned directly with
            ' no null check, so a null in any of them fails the row.
            cItem.Payplan = dr("Payplan")
            cItem.Description = dr("Description").ToString
            cItem.Notes = dr("Notes").ToString
            cItem.ReportTo = dr("ReportTo").ToString
            cItem.Sector = dr("Sector").ToString
            cItem.SiteName = dr("SiteName").ToString
            cItem.SiteReference = dr("SiteReference").ToString
            cItem.ChargeRate = dr("ChargeRate")
            cItem.PayRate = dr("PayRate")
            cItem.PAYE = dr("PAYE").ToString
            If dr.IsNull("IsExtension") Then
                cItem.IsExtension = False
            Else
                cItem.IsExtension = dr("IsExtension")
            End If

            cItem.Currency = dr("Currency").ToString
            cItem.EstimatedValue = dr("EstimatedValue")
            cItem.RegDate = dr("RegDate")
            cItem.OperativeId = dr("OperativeId").ToString

            Return JsonConvert.SerializeObject(cItem)
        Catch ex As Exception
            EventLog1.WriteEntry("Error in GetJsonContractRecord " & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the SQS response only when a message id comes back. An empty body, a missing client,
    ''' an empty MessageId or any exception all return Nothing, and every caller treats Nothing as
    ''' "not sent".
    ''' </summary>
    Public Function SendMessage(text As String, entityType As String) As SendMessageResponse
        If String.IsNullOrEmpty(text) Then Return Nothing
        If sqs Is Nothing Then Return Nothing

        Try
            Dim dataType As New MessageAttributeValue
            dataType.DataType = "String"
            dataType.StringValue = entityType

            Dim smr As New SendMessageRequest
            ' Each message carries a String attribute named EntityType set to "Contact", "Bank" or
            ' "Contract". This lets a reader tell the three kinds apart without parsing the body.
            smr.MessageAttributes.Add("EntityType", dataType)
            smr.QueueUrl = awsURL
            smr.MessageBody = text

            Dim resp As SendMessageResponse = sqs.SendMessage(smr)
            ' A response with no MessageId is treated as a failed send, even though no exception
            ' was thrown.
            If String.IsNullOrEmpty(resp.MessageId) Then
                Return Nothing
            Else
                Return resp
            End If

        Catch ex As Exception
            EventLog1.WriteEntry("Error in Contact SendMessage " & ex.ToString)
        End Try
        Return Nothing
    End Function

    Private Sub CreateLog(ContactId As String, subject As String, ByRef connection As SqlConnection)

        Dim sqlTemplate As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject,Type,ShortUser, Icon, HasLogData) Values(@LogItemId,@ItemId,@LogDate,@Subject,0,'Admin',1,'false')"
        Dim cm As New SqlCommand("", connection)

        cm.CommandText = sqlTemplate
        cm.Parameters.AddWithValue("@LogItemId", GetStringKey())
        cm.Parameters.AddWithValue("@ItemId", If(ContactId, ""))
        cm.Parameters.AddWithValue("@LogDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
        cm.Parameters.AddWithValue("@Subject", If(subject, ""))
        cm.ExecuteNonQuery()
        cm.Dispose()
    End Sub

    ''' <summary>
    ''' Inserts one Journal row for a sent record on the caller's open connection. Null text or
    ''' entity id is stored as an empty string.
    ''' </summary>
    Private Sub JournalRecord(eventNo As Integer, text As String, entityId As String, ByRef connection As SqlConnection)
        Dim sqlTemplate As String = "Insert Into Journal (EventId, EventDate, Event, Username, Text, EntityId) Values
                                    (@EventId,@EventDate,@Event,'RSDS',@Text,@EntityId)"
        Try
            Dim cm As New SqlCommand("", connection)
            cm.CommandText = sqlTemplate
            cm.Parameters.AddWithValue("@EventId", GetStringKey())
            ' The event date is stored as text with minute precision, in the format given here
            ' with no seconds.
            cm.Parameters.AddWithValue("@EventDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
            cm.Parameters.AddWithValue("@Event", eventNo)
            cm.Parameters.AddWithValue("@Text", If(text, ""))
            cm.Parameters.AddWithValue("@EntityId", If(entityId, ""))
            cm.ExecuteNonQuery()
            cm.Dispose()
        Catch ex As Exception
            ' Errors are logged and not rethrown, so a failed journal insert does not stop the
            ' export loop. The record has still been sent.
            EventLog1.WriteEntry("Error in Journal record output " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the key used for the LogItemId and Journal EventId values.
    ''' </summary>
    Private Function GetStringKey() As String
        Try
            ' Next's upper bound is exclusive, so the parts are 100000 to 999998 and 1000 to 9998.
            ' The year is taken as an offset from 2000 and the day of year is not zero-padded. For
            ' example, 123456 and 4321 with a year offset of 25 and day 7 give "123456-4321-257".
            Return RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999) & "-" & (Date.Now.Year - 2000).ToString & Date.Now.DayOfYear.ToString
        Catch ex As Exception
            ' If building the random key throws, the current time as an OLE Automation date string
            ' is used as the key instead.
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
