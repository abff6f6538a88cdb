Imports Amazon.SQS
Imports Amazon.SQS.Model
Imports Microsoft.WindowsAzure.Storage.Table
Imports Newtonsoft.Json

''' <summary>
''' Timer2's exchanges with outside services: contacts to and from Amazon SQS (moto), GDPR consents
''' from Azure tables (azurite), SharpSpring leads (stubs/SharpSpring).
''' </summary>
<Collection("service")>
Public Class OutsideTests
    ''' <summary>
    ''' The collection fixture shared by every test in the "service" collection; xUnit passes the
    ''' same instance to each test class in that collection, and Tick runs Timer2Tick on its
    ''' Service.
    ''' </summary>
    Private ReadOnly fixture As ServiceFixture

    Public Sub New(fixture As ServiceFixture)
        Me.fixture = fixture
    End Sub

    <Fact>
    Public Sub ExportSendsFlaggedContactsBankDetailsAndContractsToTheQueue()
        ' One id keys the contact, its candidate row, its bank details and its contract, so each
        ' entity type yields exactly one message and every assertion can look rows up by the same
        ' value.
        Dim id = NewId("X")
        Dim url = NewQueue()
        Db.Exec("Insert Into Contacts (ContactId, Descriptor, FirstName, LastName, DisplayName, RegDate, Export) Values (@p0, 2, 'Ann', 'Export', 'Ann Export', '2026-01-02', 'True')", id)
        Db.Exec("Insert Into Candidates (ContactId, NINumber) Values (@p0, 'AB123456C')", id)
        Db.Exec("Insert Into BankDetails (BankDetailsId, BankName, SortCode, Export) Values (@p0, 'Gx Bank', '10-20-30', 'True')", id)
        Db.Exec("Insert Into Contracts2 (ContractId, OperativeId, CompanyName, PayPlan, ChargeRate, PayRate, EstimatedValue, RegDate, Export) Values (@p0, @p0, 'Gx Ltd', 1, 20, 15, 1000, '2026-01-02', 'True')", id)
        ' A flagged contact with no candidate row is not sent, and keeps its flag.
        Dim client = NewId("X")
        ' This second flagged contact has Descriptor 1 and no Candidates row, which is the case
        ' the comment above expects to stay on the queue side unsent.
        Db.Exec("Insert Into Contacts (ContactId, Descriptor, DisplayName, Export) Values (@p0, 1, 'Cal Client', 'True')", client)

        ' Service type 41 carries the fresh queue URL as its connection string; the row exists
        ' only for this one tick.
        Tick(Service(41, url))

        ' ToDictionary throws on a repeated EntityType attribute, so this line also asserts that
        ' at most one message of each type reached this fresh queue.
        Dim bodies = Receive(url).ToDictionary(Function(m) m.MessageAttributes("EntityType").StringValue, Function(m) m.Body)
        ' StartsWith rather than Contains checks that the key property is the first one serialized
        ' in the JSON body.
        Assert.StartsWith("{""ContactId"":""" & id & """", bodies("Contact"))
        Assert.Contains("""NINumber"":""AB123456C""", bodies("Contact"))
        Assert.StartsWith("{""BankDetailsId"":""" & id & """", bodies("Bank"))
        Assert.StartsWith("{""ContractId"":""" & id & """", bodies("Contract"))
        ' Three Journal rows among events 48, 49 and 50 for this id, one for each of the three
        ' messages that were sent.
        Assert.Equal(3, Db.Table("Select Event From Journal Where EntityId=@p0 And Event In (48, 49, 50)", id).Rows.Count)
        ' After sending, the contract's Export flag reads back False, so the next tick will not
        ' send it again.
        Assert.Equal(False, Db.Scalar("Select Export From Contracts2 Where ContractId=@p0", id))
        Assert.Equal(True, Db.Scalar("Select Export From Contacts Where ContactId=@p0", client))
    End Sub

    <Fact>
    Public Sub ImportRoutesQueuedMessagesToContactsBankDetailsAndContracts()
        Dim id = NewId("I")
        Dim url = NewQueue()
        ' The messages carry no EntityType attribute; only the JSON bodies of ContactEx,
        ' BankingItem and ContractItem differ.
        Send(url, New ContactEx With {.ContactId = id, .Descriptor = 2, .Username = "Admin", .DisplayName = "Ian Import", .NINumber = "CD654321A", .DoB = #1990-05-06#, .RegDate = #2026-01-02#})
        ' A second message for the same contact in one drain replaces the first.
        Send(url, New ContactEx With {.ContactId = id, .Descriptor = 2, .Username = "Admin", .DisplayName = "Ian Later", .NINumber = "CD654321A", .DoB = #1990-05-06#, .RegDate = #2026-01-02#})
        Send(url, New BankingItem With {.BankDetailsId = id, .BankName = "Gx Bank"})
        Send(url, New ContractItem With {.ContractId = id, .OperativeId = id, .CompanyName = "Gx Ltd", .StartDate = #2026-12-01#, .EndDate = #2027-03-01#, .RegDate = #2026-01-02#})

        ' Service type 40 reads from the same queue URL, and every message is drained in this
        ' single tick.
        Tick(Service(40, url))

        Assert.Equal("Ian Later", Db.Scalar("Select DisplayName From Contacts Where ContactId=@p0", id))
        Assert.Equal("CD654321A", Db.Scalar("Select NINumber From Candidates Where ContactId=@p0", id))
        ' Single() fails unless the new candidate got exactly one hot list row, even though two
        ' contact messages arrived for it.
        Assert.Equal("Temps", Db.Table("Select HotListName From HotLists Where ObjectId=@p0", id).Rows.Cast(Of DataRow).Single()(0))
        Assert.Equal("Created by import", Db.Scalar("Select Subject From LogItems Where ItemId=@p0", id))
        Assert.Equal("Gx Bank", Db.Scalar("Select BankName From BankDetails Where BankDetailsId=@p0", id))
        Assert.Equal("Gx Ltd", Db.Scalar("Select CompanyName From Contracts2 Where ContractId=@p0", id))
        ' An empty receive after the tick shows the import removed every message it processed,
        ' including the replaced first contact message.
        Assert.Empty(Receive(url))
    End Sub

    <Fact>
    Public Sub ImportUpdatesAnExistingContactWithoutANewHotListOrLog()
        Dim id = NewId("U")
        Dim url = NewQueue()
        ' The contact already exists with a Candidates row, so the import takes its update path
        ' instead of creating a contact.
        Db.Exec("Insert Into Contacts (ContactId, Descriptor, DisplayName) Values (@p0, 2, 'Old Name')", id)
        Db.Exec("Insert Into Candidates (ContactId) Values (@p0)", id)
        Send(url, New ContactEx With {.ContactId = id, .Descriptor = 2, .Username = "Admin", .DisplayName = "New Name", .DoB = #1990-05-06#, .RegDate = #2026-01-02#})

        Tick(Service(40, url))

        Assert.Equal("New Name", Db.Scalar("Select DisplayName From Contacts Where ContactId=@p0", id))
        ' An update must not add the hot list entry or the "Created by import" log that a newly
        ' created contact gets.
        Assert.Equal(0, Db.Table("Select * From HotLists Where ObjectId=@p0", id).Rows.Count)
        Assert.Equal(0, Db.Table("Select * From LogItems Where ItemId=@p0", id).Rows.Count)

        ' A stored contact without a candidate row: the candidate update finds no row, and that is logged.
        Dim lone = NewId("U")
        Db.Exec("Insert Into Contacts (ContactId, Descriptor, DisplayName) Values (@p0, 2, 'Old Name')", lone)
        Send(url, New ContactEx With {.ContactId = lone, .Descriptor = 2, .Username = "Admin", .DisplayName = "Lone Name", .DoB = #1990-05-06#, .RegDate = #2026-01-02#})
        ' The same queue is reused; the first message was drained by the earlier tick, so only the
        ' lone contact's message is read here.
        Tick(Service(40, url))
        Assert.Equal("Lone Name", Db.Scalar("Select DisplayName From Contacts Where ContactId=@p0", lone))
        ' The contact row is still updated, and the failed candidate update appears in the event
        ' log text with the contact id.
        Assert.Contains("ContactsImport save error Candidates " & lone, EventLogText())
    End Sub

    <Fact>
    Public Sub GdprConsentsAcceptDeleteAndUnsubscribeContacts()
        Dim site = NewId("S")
        ' The ids contain a slash; each consent record below stores the id as given in Name and
        ' with "/" replaced by "Q" in Id, for example "A/ab12" and "AQab12".
        Dim accept = NewId("A/"), delete = NewId("D/"), unsub = NewId("N/")
        For Each c In {accept, delete, unsub}
            Db.Exec("Insert Into Contacts (ContactId, Descriptor, DisplayName, Email, Newsletter) Values (@p0, 2, @p0, @p1, 'True')", c, c & "@example.com")
        Next
        ' The CV file and its type 2 attachment belong to the contact that is deleted, so the
        ' final assertion can check that deleting the contact also removes the file.
        Dim cv = "CVDatabase\" & NewId("cv") & ".doc"
        File.WriteAllText(RRdata.RSFolder & cv, "cv")
        Db.Exec("Insert Into Attachments (AttachmentId, Id, AttachmentType, Ref) Values (@p0, @p1, 2, @p2)", NewId("T"), delete, cv)
        ' The PendingConsents table is reached through the StorageConnectionString setting, the
        ' same setting the code under test reads.
        Dim table = Microsoft.WindowsAzure.Storage.CloudStorageAccount.Parse(Microsoft.Azure.CloudConfigurationManager.GetSetting("StorageConnectionString")).CreateCloudTableClient().GetTableReference("PendingConsents")
        table.CreateIfNotExists()
        ' Settings rows 177 and 178 only take effect once MenusUpdated reloads them; the Finally
        ' block deletes them and reloads again so later tests run without them.
        Db.Exec("Insert Into Settings (SettingsId, Id) Values (@p0, 178), (@p1, 177)", NewId("G"), NewId("G"))
        Try
            Call New RSDatasave1().MenusUpdated()
            ' The first tick takes up the site code. Then one consent a tick: Mono's client now and then
            ' loses azurite's 204 answer to a delete, and the retry's 404 would leave any later ones.
            Tick(Service(0, "", site))
            For Each c In {Tuple.Create(accept, "accept"), Tuple.Create(delete, "Delete"), Tuple.Create(unsub, "unsubscribe")}
                ' Each record gets a new GUID row key under the site's partition, and
                ' InsertOrReplace lets a record be written again without a conflict.
                table.Execute(TableOperation.InsertOrReplace(New ConsentRecord With {.PartitionKey = site, .RowKey = Guid.NewGuid.ToString, .Name = c.Item1, .Id = c.Item1.Replace("/", "Q"), .Consent = c.Item2}))
                Tick(Service(0, "", site))
            Next
        Finally
            Db.Exec("Delete From Settings Where Id In (177, 178)")
            Call New RSDatasave1().MenusUpdated()
        End Try

        Assert.Equal("Consents Agreed", Db.Scalar("Select GDPRStatus From Contacts Where ContactId=@p0", accept))
        Assert.Equal("GDPR Consent Decision: Consents Agreed", Db.Scalar("Select Subject From LogItems Where ItemId=@p0", accept))
        ' Unsubscribing keeps the contact but prefixes its email with "!", clears Newsletter and
        ' writes one Journal event 46.
        Assert.Equal("!" & unsub & "@example.com", Db.Scalar("Select Email From Contacts Where ContactId=@p0", unsub))
        Assert.Equal(False, Db.Scalar("Select Newsletter From Contacts Where ContactId=@p0", unsub))
        Assert.Equal(1, Db.Table("Select * From Journal Where Event=46 And EntityId=@p0", unsub).Rows.Count)
        Assert.Equal(0, Db.Table("Select * From Contacts Where ContactId=@p0", delete).Rows.Count)
        Assert.False(File.Exists(RRdata.RSFolder & cv))
        ' Deleting the contact writes Journal event 43 with Value 2 and event 44 holding the
        ' deleted email address.
        Assert.Equal(2, Db.Scalar("Select Value From Journal Where Event=43 And EntityId=@p0", delete))
        Assert.Equal(delete & "@example.com", Db.Scalar("Select Text From Journal Where Event=44 And EntityId=@p0", delete))
        ' Every consent record must be gone from the site's partition after it has been processed.
        Assert.Empty(Pending(table, site))
    End Sub

    Private Shared Function Pending(table As CloudTable, site As String) As IEnumerable(Of ConsentRecord)
        ' The filter covers only this test's partition, so records other tests leave under other
        ' site codes do not count; ToList runs the query at once.
        Return table.ExecuteQuery(New TableQuery(Of ConsentRecord)().Where(TableQuery.GenerateFilterCondition("PartitionKey", QueryComparisons.Equal, site))).ToList()
    End Function

    <Fact>
    Public Sub SharpSpringJobSeekingLeadsBecomeContactsWithTheirCVs()
        Dim seeker = NewId("L"), other = NewId("L")
        ' leads.json and the CV files are written to this folder, and the CV links in Lead point
        ' at the same local host as the API connection string below.
        Dim folder = "/tmp/gartelix-tests/sharpspring/"
        File.WriteAllText(folder & seeker & ".pdf", "cv of a seeker")
        ' A CV link with a five-letter extension and a query string keeps its file type.
        Dim wordSeeker = NewId("L")
        File.WriteAllText(folder & wordSeeker & ".docx", "cv in word")
        ' A seeker who gave only a name comes first, and the rest of the batch still runs.
        Dim bare = NewId("L")
        ' The bare lead has no email, company or CV link, and it comes first in the array, so the
        ' later leads show that the batch carries on past it.
        File.WriteAllText(folder & "leads.json", JsonConvert.SerializeObject({New With {.id = bare, .firstName = "Bea", .lastName = bare, .services_requested_5d8b703ac169b = "looking for a job"},
            Lead(seeker, "I am looking for a job"), Lead(other, "I want to hire staff"), Lead(wordSeeker, "looking for a job", ".docx?dl=1")}))

        ' Service type 45 uses the API base as its connection string, and the account and secret
        ' go in as LogonName and AuthorisationCode.
        Tick(Service(45, "http://127.0.0.1:28090/api", "", "gx-account", "gx-secret"))

        ' Imported leads are matched by ImportKey, which holds the lead's id, together with
        ' ContactSource 'SharpSpring'.
        Dim contactId = Db.Scalar("Select ContactId From Contacts Where ImportKey=@p0 And ContactSource='SharpSpring'", seeker)
        Assert.NotNull(contactId)
        Assert.Equal("Contact imported from SharpSpring", Db.Scalar("Select Subject From LogItems Where ItemId=@p0", contactId))
        Dim ref = Db.Scalar("Select Ref From Attachments Where Id=@p0 And Folder='SharpSpring'", contactId).ToString
        ' The attachment Ref is relative to RRdata.dataDrive, and the copied file must hold
        ' exactly the bytes the stub served.
        Assert.Equal("cv of a seeker", File.ReadAllText(RRdata.dataDrive & ref))
        Assert.NotNull(Db.Scalar("Select ContactId From Contacts Where ImportKey=@p0", bare))
        Dim wordRef = Db.Scalar("Select a.Ref From Attachments a Join Contacts c On a.Id=c.ContactId Where c.ImportKey=@p0", wordSeeker).ToString
        ' For the link ending ".docx?dl=1", the stored file still ends in ".docx", so the query
        ' string is not part of the extension.
        Assert.EndsWith(".docx", wordRef)
        Assert.Equal("cv in word", File.ReadAllText(RRdata.dataDrive & wordRef))
        ' The lead asking to hire staff is not made a contact.
        Assert.Null(Db.Scalar("Select ContactId From Contacts Where ImportKey=@p0", other))
        ' leads.json is rewritten after the tick: the imported seeker's entry is removed and the
        ' hiring lead's entry stays.
        Dim left = File.ReadAllText(folder & "leads.json")
        Assert.DoesNotContain(seeker, left)
        Assert.Contains(other, left)
    End Sub

    Private Shared Function Lead(id As String, services As String, Optional cv As String = ".pdf") As Object
        ' The custom field names, with their suffixes, are used exactly as the lead JSON names
        ' them, so any change breaks the match.
        Return New With {.id = id, .firstName = "Lee", .lastName = id, .emailAddress = id & "@example.com", .companyName = "Gx Ltd",
            .services_requested_5d8b703ac169b = services, .sector_5d8b71550f990 = "IT", .location_5db99ea12f464 = "Leeds",
            .cv_or_portfolio_5d8b719470dc3 = "http://127.0.0.1:28090/" & id & cv}
    End Function

    ''' <summary>One tick of Timer2's regular (not daily) branch with these Services rows present.</summary>
    Friend Sub Tick(ParamArray rows() As DataRow)
        Dim services = RRdata.dsClientData.Tables("Services")
        For Each r In rows
            services.Rows.Add(r)
        Next
        ' The rows are removed in Finally even when Timer2Tick throws, so the shared Services
        ' table never keeps a test's rows into a later tick.
        Try
            fixture.Service.Timer2Tick()
        Finally
            For Each r In rows
                services.Rows.Remove(r)
            Next
        End Try
    End Sub

    Friend Shared Function Service(type As Integer, connection As String, Optional site As String = "", Optional logon As String = "", Optional code As String = "") As DataRow
        ' NewRow only builds a row against the table's schema without adding it; Tick adds it and
        ' removes it afterwards.
        Dim r = RRdata.dsClientData.Tables("Services").NewRow
        r("ServiceId") = NewId("V")
        r("ServiceType") = type
        r("SiteCode") = site
        r("ConnectionString") = connection
        r("LogonName") = logon
        r("AuthorisationCode") = code
        Return r
    End Function

    Friend Shared Function NewId(prefix As String) As String
        ' The prefix is followed by the first 12 of the GUID's 32 hex digits; for example, "X"
        ' gives an id such as "X1a2b3c4d5e6f", 13 characters long.
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    ''' <summary>The code's own SQS client, at moto through AWSEndpoints.xml; credentials from the environment.</summary>
    Friend Shared Function Sqs() As IAmazonSQS
        Return Amazon.AWSClientFactory.CreateAmazonSQSClient(Amazon.RegionEndpoint.EUWest1)
    End Function

    Friend Shared Function NewQueue() As String
        Using c = Sqs()
            ' Each test makes its own queue with a unique name, so messages left by other tests
            ' never mix into its receives.
            Return c.CreateQueue(New CreateQueueRequest With {.QueueName = NewId("gx-")}).QueueUrl
        End Using
    End Function

    Friend Shared Sub Send(url As String, item As Object)
        Using c = Sqs()
            ' Messages are sent with no attributes, only the JSON of the item.
            c.SendMessage(New SendMessageRequest With {.QueueUrl = url, .MessageBody = JsonConvert.SerializeObject(item)})
        End Using
    End Sub

    Friend Shared Function Receive(url As String) As List(Of Message)
        Dim all As New List(Of Message)
        Using c = Sqs()
            ' Receives at most 10 messages per call and stops at the first empty answer. Nothing
            ' is deleted, so a later receive of the same queue can return these messages again
            ' once they become visible.
            Do
                ' Asking for "All" attributes is what makes the EntityType attribute read in the
                ' export test present on each message.
                Dim got = c.ReceiveMessage(New ReceiveMessageRequest With {.QueueUrl = url, .MaxNumberOfMessages = 10, .MessageAttributeNames = New List(Of String) From {"All"}}).Messages
                If got.Count = 0 Then Return all
                all.AddRange(got)
            Loop
        End Using
    End Function
End Class
