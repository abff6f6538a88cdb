' Drains a message queue once, turning JSON bodies into contact, candidate, hot list, contract and
' bank rows saved to SQL Server. The constructor clones the schemas of five tables from
' RRdata.dsDatabase into a private DataSet, opens a queue reader on RRdata.urlContactImport, runs
' ReadMessages and closes the reader. ReadMessages routes each body by its leading property to a
' Process method. Each Process method deserializes it, maps it to a DataRow, merges that into the
' shared buffer by key, and queries the database to mark the row as an update instead of an
' insert. Once the queue is empty every non-empty table is written with a command-builder adapter,
' and only then are the collected receipt handles deleted. A contact new to the database also gets
' a hot list row and an immediate log insert.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports GarteLix.ContactsImportDirect


Public Class ContactsImportDirect
    ''' <summary>
    ''' Holds the latest queue response; ReadMessages uses only its first message on each pass.
    ''' </summary>
    Dim message As Amazon.SQS.Model.ReceiveMessageResponse
    Dim queueReader As GetAvailability
    ''' <summary>
    ''' Schema-only buffer shared by every Process method; rows gather here across the whole drain
    ''' and are saved together at the end.
    ''' </summary>
    Dim dsData As New DataSet
    Dim connectionString As String
    ''' <summary>
    ''' Constructing the object does the whole job: build the buffer, drain the queue once, close
    ''' the reader. The connection string is kept for ReadMessages, which opens its own connection.
    ''' </summary>
    Sub New(ByVal connect As String)
        connectionString = connect

        Dim dt As DataTable
        'Contacts
        dt = RRdata.dsDatabase.Tables("Contacts").Clone
        ' The name must equal the database table name, because ReadMessages builds its SELECT from
        ' the table's name.
        dt.TableName = "Contacts"
        dsData.Tables.Add(dt)
        'Candidates
        dt = RRdata.dsDatabase.Tables("Candidates").Clone
        dt.TableName = "Candidates"
        dsData.Tables.Add(dt)
        'HotLists
        dt = RRdata.dsDatabase.Tables("HotLists").Clone
        dt.TableName = "HotLists"
        dsData.Tables.Add(dt)
        'Contracts2
        dt = RRdata.dsDatabase.Tables("Contracts2").Clone
        dt.TableName = "Contracts2"
        dsData.Tables.Add(dt)
        'BankDetails
        dt = RRdata.dsDatabase.Tables("BankDetails").Clone
        dt.TableName = "BankDetails"
        dsData.Tables.Add(dt)

        ' ReadMessages runs before CloseDown, so the reader stays open for the whole drain,
        ' including the deletes at its end.
        queueReader = New GetAvailability(RRdata.urlContactImport)
        ReadMessages()
        queueReader.CloseDown()
    End Sub
    Private Sub ReadMessages()
        Try
            ' Drops any rows already in the buffer, so only this drain's messages are saved.
            dsData.Clear()
            Using connection As New SqlConnection(connectionString)
                connection.Open()

                message = queueReader.ReadMessage
                ' One retry: only two empty reads in a row end the call, with nothing saved or
                ' deleted.
                If message Is Nothing Then message = queueReader.ReadMessage
                If message Is Nothing Then
                    connection.Close()
                    Exit Sub
                End If
                Dim body, receiptHandle As String
                Dim receiptHandles As New List(Of String)
                While message IsNot Nothing
                    body = message.Messages.Item(0).Body
                    ' An empty body gets no receipt handle added, so this drain does not delete
                    ' that message.
                    If String.IsNullOrEmpty(body) Then
                        message = queueReader.ReadMessage
                        RRdata.EventLog1.WriteEntry("ContactsImport json body is empty")
                        Continue While
                    End If
                    receiptHandle = message.Messages.Item(0).ReceiptHandle

                    ' Routing looks only at the exact start of the body, so the JSON must open
                    ' with that property name and no leading whitespace; a body matching none of
                    ' the three is skipped.
                    If body.StartsWith("{""ContactId") Then
                        ProcessContactMessage(connection, body)
                    ElseIf body.StartsWith("{""ContractId") Then
                        ProcessContractMessage(connection, body)
                    ElseIf body.StartsWith("{""BankDetailsId") Then
                        ProcessBankMessage(connection, body)
                    End If
                    ' Deletion happens whether or not processing succeeded, since the Process
                    ' methods log their own errors, but only once the rows below are saved.
                    receiptHandles.Add(receiptHandle)
                    message = queueReader.ReadMessage
                End While

                ' Tables are saved in the order New added them: Contacts, Candidates, HotLists,
                ' Contracts2, BankDetails. Rows.Count is used as a Boolean, so any non-zero count
                ' saves.
                For Each dt As DataTable In dsData.Tables
                    If dt.Rows.Count Then
                        ' Formatting dt gives its TableName, so the query reads SELECT * FROM
                        ' Contacts and so on; the command builder derives its INSERT and UPDATE
                        ' statements from this query's key and columns.
                        Dim da As New SqlDataAdapter(String.Format("SELECT * FROM {0}", dt), connection)
                        ' A failing row is marked with its error, logged below and skipped, so
                        ' the other rows are still saved.
                        da.ContinueUpdateOnError = True
                        Dim sbd As New SqlClient.SqlCommandBuilder(da)
                        ' SetAllValues writes every column on UPDATE, not just changed ones, and
                        ' OverwriteChanges matches rows by key alone, so a row forced to Modified
                        ' replaces the stored row whatever that row held.
                        sbd.SetAllValues = True
                        sbd.ConflictOption = ConflictOption.OverwriteChanges
                        ' Rows keep their Added or Modified state after Update instead of becoming
                        ' Unchanged.
                        da.AcceptChangesDuringUpdate = False
                        da.Update(dt)
                        For Each errorRow As DataRow In dt.GetErrors
                            ' Column 0 is each table's key, so the log names the failing record.
                            RRdata.EventLog1.WriteEntry("ContactsImport save error " & dt.TableName & " " & errorRow(0).ToString & " " & errorRow.RowError)
                        Next
                        da.Dispose()
                        sbd.Dispose()
                    End If
                Next
                ' Deleting only here means an exception before this point, such as a failed
                ' connection open or Update, leaves every message of the drain on the queue.
                For Each handle As String In receiptHandles
                    queueReader.DeleteMessage(handle)
                Next
                connection.Close()
            End Using
        Catch ex As Exception
            ' Every exception is logged and swallowed here, so New always goes on to CloseDown.
            RRdata.EventLog1.WriteEntry("Error in ReadMessages " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Buffers a contact and its candidate row, then chooses insert or update from a key lookup; a
    ''' contact new to the database also gets a hot list row and a creation log.
    ''' </summary>
    Private Sub ProcessContactMessage(connection As SqlConnection, json As String)
        Dim sqlExist As String = "Select ContactId from Contacts Where ContactId=@ContactId"

        Try
            Dim contact As New ContactEx
            ' PopulateObject sets only the properties present in the JSON; the rest keep their
            ' initial values.
            JsonConvert.PopulateObject(json, contact)
            Dim newContact As DataRow = PopulateContactObj(dsData.Tables("Contacts"), contact)
            ' Nothing means mapping failed and was already logged; the message then adds no row.
            If newContact Is Nothing Then Exit Sub
            Dim kept As DataRow = AddOrReplace(dsData.Tables("Contacts"), newContact)
            ' True when a row with the same key was buffered earlier in this drain, because
            ' AddOrReplace then returns that older row.
            Dim buffered As Boolean = kept IsNot newContact
            newContact = kept
            Dim newCandidate As DataRow = PopulateCandidateObj(dsData.Tables("Candidates"), contact)
            ' A failed candidate mapping does not stop the contact; only the contact row is then
            ' saved.
            If newCandidate IsNot Nothing Then newCandidate = AddOrReplace(dsData.Tables("Candidates"), newCandidate)

            Dim sqlCommand As New SqlCommand("", connection)

            ' The rows above are already buffered as Added, so an empty key still leaves them to
            ' be inserted.
            If String.IsNullOrEmpty(contact.ContactId) Then Exit Sub
            sqlCommand.CommandText = sqlExist
            ' Trimmed for the lookup, while the buffered row keeps the untrimmed value.
            sqlCommand.Parameters.AddWithValue("@ContactId", contact.ContactId.Trim)
            Dim exist = sqlCommand.ExecuteScalar
            ' ExecuteScalar returns Nothing when no row matches, so a non-empty result means the
            ' key is already stored.
            If Not String.IsNullOrEmpty(exist) Then
                ' SetModified works only on an Unchanged row, so AcceptChanges first turns Added
                ' into Unchanged; Update then issues an UPDATE instead of an INSERT.
                newContact.AcceptChanges()
                newContact.SetModified()
                If newCandidate IsNot Nothing Then
                    newCandidate.AcceptChanges()
                    newCandidate.SetModified()
                End If
                Exit Sub
            End If
            ' A contact already buffered in this drain already has its hot list row and log.
            If buffered Then Exit Sub
            Dim newHot As DataRow = dsData.Tables("HotLists").NewRow
            ' Column 0 is the hot list row's key, generated afresh for each new contact.
            newHot(0) = GetStringKey()
            newHot("ObjectId") = contact.ContactId
            ' ToString on a Nothing Username throws; the Catch logs it, and the contact rows stay
            ' buffered with no hot list row or log.
            newHot("Username") = contact.Username.ToString
            newHot("Type") = 4
            newHot("HotListName") = "Temps"
            dsData.Tables("HotLists").Rows.Add(newHot)

            ' Runs at once on the open connection rather than through the batched save, so the log
            ' row exists even if the later Contacts save fails.
            CreateLog(contact.ContactId, "Created by import", connection)

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in ProcessContactMessage " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a ContactEx onto a new detached Contacts row; a missing column or a value the column
    ''' type rejects throws, is logged, and yields Nothing.
    ''' </summary>
    Private Function PopulateContactObj(ByRef Contacts As DataTable, newContact As ContactEx) As DataRow
        Try
            Dim newRow As DataRow = dsData.Tables("Contacts").NewRow
            ' Columns 0 and 1 are set by position, so the cloned schema must keep the key first
            ' and the descriptor second.
            newRow(0) = newContact.ContactId
            newRow(1) = newContact.Descriptor
            newRow("Username") = newContact.Username
            newRow("FirstName") = newContact.FirstName
            newRow("LastName") = newContact.LastName
            newRow("DisplayName") = newContact.DisplayName
            newRow("Type") = newContact.Type
            newRow("Title") = newContact.Title
            newRow("JobTitle") = newContact.JobTitle
            newRow("Company") = newContact.Company
            newRow("Department") = newContact.Department
            newRow("Email") = newContact.Email
            newRow("DirectTel") = newContact.DirectTel
            newRow("WorkTel") = newContact.WorkTel
            newRow("MobileTel") = newContact.MobileTel
            newRow("HomeTel") = newContact.HomeTel
            newRow("Address1") = newContact.Address1
            newRow("Address2") = newContact.Address2
            newRow("Address3") = newContact.Address3
            newRow("City") = newContact.City
            newRow("County") = newContact.County
            newRow("Postcode") = newContact.Postcode
            newRow("Comments") = newContact.Comments
            newRow("ContactStatus") = newContact.ContactStatus
            newRow("Location") = newContact.Location
            newRow("SubLocation") = newContact.SubLocation
            newRow("CandidateRef") = newContact.CandidateRef
            newRow("Discipline") = newContact.Discipline
            newRow("AlsoKnownAs") = newContact.AlsoKnownAs
            newRow("CurrentSalary") = newContact.CurrentSalary
            newRow("TelTemplate") = newContact.TelTemplate
            newRow("MobileTelTemplate") = newContact.MobileTelTemplate
            newRow("HomeTelTemplate") = newContact.HomeTelTemplate
            newRow("Newsletter") = newContact.Newsletter
            newRow("GDPRStatus") = newContact.GDPRStatus
            newRow("RegDate") = newContact.RegDate
            newRow("ContactSource") = newContact.ContactSource
            newRow("Sector") = newContact.Sector
            ' Export is not taken from the message; every imported contact row starts False.
            newRow("Export") = False
            Return newRow
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in PopulateContactObj " & ex.ToString)

            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds the Candidates row for the same contact, keyed and described by position just as the
    ''' Contacts row is.
    ''' </summary>
    Private Function PopulateCandidateObj(ByRef Candidates As DataTable, newContact As ContactEx) As DataRow
        Try
            Dim newRow As DataRow = Candidates.NewRow
            newRow(0) = newContact.ContactId
            newRow(1) = newContact.Descriptor
            newRow("DoB") = newContact.DoB
            newRow("NINumber") = newContact.NINumber
            newRow("Nationality") = newContact.Nationality
            newRow("Nationality2") = newContact.Nationality2
            newRow("PayRollNo") = newContact.PayRollNo
            newRow("WorkPermitRequired") = newContact.WorkPermitRequired
            newRow("HasWorkPermit") = newContact.HasWorkPermit
            ' Placed is not taken from the message; every imported candidate row starts False.
            newRow("Placed") = False
            Return newRow
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in PopulateCandidateObj " & ex.ToString)

            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Same buffer-then-lookup pattern as contacts, but with one table and no hot list row or log.
    ''' </summary>
    Private Sub ProcessContractMessage(connection As SqlConnection, json As String)
        Dim sqlExist As String = "Select ContractId from Contracts2 Where ContractId=@ContractId"

        Try
            Dim contract As New ContractItem
            JsonConvert.PopulateObject(json, contract)
            Dim newContract As DataRow = PopulateContractObj(dsData.Tables("Contracts2"), contract)
            If newContract Is Nothing Then Exit Sub
            newContract = AddOrReplace(dsData.Tables("Contracts2"), newContract)

            Dim sqlCommand As New SqlCommand("", connection)

            If String.IsNullOrEmpty(contract.ContractId) Then Exit Sub
            sqlCommand.CommandText = sqlExist
            sqlCommand.Parameters.AddWithValue("@ContractId", contract.ContractId.Trim)
            Dim exist = sqlCommand.ExecuteScalar
            ' An existing key becomes an update; otherwise the row stays Added and is inserted.
            If Not String.IsNullOrEmpty(exist) Then
                newContract.AcceptChanges()
                newContract.SetModified()
            End If

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in ProcessContractMessage " & ex.ToString)
        End Try
    End Sub
    Private Function PopulateContractObj(ByRef Contracts2 As DataTable, newContract As ContractItem) As DataRow
        ' NewRow is created outside the Try, so only the assignments below are caught.
        Dim newRow As DataRow = dsData.Tables("Contracts2").NewRow
        Try
            newRow(0) = newContract.ContractId
            newRow("CompanyName") = newContract.CompanyName
            ' Dates absent from the JSON arrive here as Date.MinValue, because ContractItem's date
            ' fields are value types.
            newRow("StartDate") = newContract.StartDate
            newRow("EndDate") = newContract.EndDate
            newRow("Username") = newContract.Username
            newRow("PayPlan") = newContract.Payplan
            newRow("Description") = newContract.Description
            newRow("Notes") = newContract.Notes
            newRow("ReportTo") = newContract.ReportTo
            newRow("Sector") = newContract.Sector
            newRow("SiteName") = newContract.SiteName
            newRow("SiteReference") = newContract.SiteReference
            newRow("ChargeRate") = newContract.ChargeRate
            newRow("PayRate") = newContract.PayRate
            newRow("PAYE") = newContract.PAYE
            newRow("IsExtension") = newContract.IsExtension
            newRow("Currency") = newContract.Currency
            newRow("EstimatedValue") = newContract.EstimatedValue
            newRow("OperativeId") = newContract.OperativeId
            newRow("RegDate") = newContract.RegDate
            newRow("Export") = False

            Return newRow
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in PopulateContractObj " & ex.ToString)

            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same buffer-then-lookup pattern as contracts, keyed by BankDetailsId.
    ''' </summary>
    Private Sub ProcessBankMessage(connection As SqlConnection, json As String)
        Dim sqlExist As String = "Select BankDetailsId from BankDetails Where BankDetailsId=@BankDetailsId"

        Try
            Dim bankingItem As New BankingItem
            JsonConvert.PopulateObject(json, bankingItem)
            Dim newBank As DataRow = PopulateBankObj(dsData.Tables("BankDetails"), bankingItem)
            If newBank Is Nothing Then Exit Sub
            newBank = AddOrReplace(dsData.Tables("BankDetails"), newBank)

            Dim sqlCommand As New SqlCommand("", connection)

            If String.IsNullOrEmpty(bankingItem.BankDetailsId) Then Exit Sub
            sqlCommand.CommandText = sqlExist
            sqlCommand.Parameters.AddWithValue("@BankDetailsId", bankingItem.BankDetailsId.Trim)
            Dim exist = sqlCommand.ExecuteScalar
            If Not String.IsNullOrEmpty(exist) Then
                newBank.AcceptChanges()
                newBank.SetModified()
            End If

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in ProcessBankMessage " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies each banking field as-is; unlike the contact and contract rows, no Export flag is set
    ''' here.
    ''' </summary>
    Private Function PopulateBankObj(ByRef BankDetails As DataTable, bankItem As BankingItem) As DataRow
        Try
            Dim newRow As DataRow = dsData.Tables("BankDetails").NewRow
            newRow(0) = bankItem.BankDetailsId
            newRow("BankName") = bankItem.BankName
            newRow("BankAddr1") = bankItem.BankAddr1
            newRow("BankAddr2") = bankItem.BankAddr2
            newRow("BankAddr3") = bankItem.BankAddr3
            newRow("BankPostcode") = bankItem.BankPostCode
            newRow("SortCode") = bankItem.SortCode
            newRow("AccountName") = bankItem.AccountName
            newRow("AccountNo") = bankItem.AccountNo
            newRow("RollNo") = bankItem.RollNo
            newRow("CISNo") = bankItem.CISNo
            newRow("SwiftAddress") = bankItem.SwiftAddress
            newRow("UTRPersonal") = bankItem.UTRPersonal
            newRow("UTRCompany") = bankItem.UTRCompany
            newRow("TaxStatus") = bankItem.TaxStatus
            Return newRow
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in PopulateBankObj " & ex.ToString)

            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A later message for a row already buffered in this drain overwrites that row.
    ''' </summary>
    Private Function AddOrReplace(ByVal table As DataTable, ByVal newRow As DataRow) As DataRow
        ' Rows.Find searches by primary key and throws if the table has none; newRow(0) is the key
        ' every Populate method sets.
        Dim oldRow As DataRow = table.Rows.Find(newRow(0))
        If oldRow Is Nothing Then
            table.Rows.Add(newRow)
            Return newRow
        End If
        ' Copying ItemArray overwrites every column of the buffered row and leaves newRow
        ' detached; an Added row stays Added. For two messages with key A, the first is added and
        ' the second's values land in that first row, which is returned.
        oldRow.ItemArray = newRow.ItemArray
        Return oldRow
    End Function

    ''' <summary>
    ''' Inserts one LogItems row at once through a parameterized command, with Type, ShortUser, Icon
    ''' and HasLogData fixed in the SQL text.
    ''' </summary>
    Private Sub CreateLog(ContactId As String, subject As String, ByRef connection As SqlClient.SqlConnection)
        Dim sqlLog As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject,Type,ShortUser, Icon, HasLogData) Values(@LogItemId,@ItemId,@LogDate,@Subject,0,'Admin',1,'false')"
        Dim sqlCommand As New SqlCommand("", connection)
        sqlCommand.CommandText = sqlLog
        sqlCommand.Parameters.AddWithValue("@LogItemId", GetStringKey())
        sqlCommand.Parameters.AddWithValue("@ItemId", ContactId)
        ' LogDate is sent as text in local time at minute precision.
        sqlCommand.Parameters.AddWithValue("@LogDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
        sqlCommand.Parameters.AddWithValue("@Subject", subject)
        ' Failures are not caught in this method; they reach ProcessContactMessage's Catch.
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()
    End Sub
    ''' <summary>
    ''' Builds a key from two random numbers and the date. Next's upper bound is exclusive, so the
    ''' parts run 100000 to 999998 and 1000 to 9998, followed by Year - 2000 and DayOfYear with no
    ''' padding. With 123456, 4321, a year part of 7 and day 5, the key is 123456-4321-75.
    ''' </summary>
    Private Function GetStringKey() As String
        Try
            Return RRdata.RandomNo.Next(100000, 999999).ToString & "-" & RRdata.RandomNo.Next(1000, 9999).ToString & "-" & (Date.Now.Year - 2000).ToString & Date.Now.DayOfYear.ToString
        Catch ex As Exception
            'Shouldn't happen, but just in case!
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
