
''' <summary>
''' Schema files, embargoes, clearances, status rules, assignment status and the disk-space mail.
''' </summary>
<Collection("service")>
Public Class HousekeepingTests
    ''' <summary>
    ''' The shared service fixture; DailyTick and Menus call into its service.
    ''' </summary>
    Private ReadOnly fx As ServiceFixture

    Public Sub New(fixture As ServiceFixture)
        fx = fixture
    End Sub

    <Fact>
    Public Sub SchemaFileInDBUpdatesIsAppliedAndDeleted()
        ' GxOld8 starts with Id nvarchar(30) and Note nvarchar(20), so the schema file has to
        ' widen Note and add the two other columns.
        Db.Exec("CREATE TABLE GxOld8 (Id nvarchar(30) PRIMARY KEY, Note nvarchar(20) NULL)")
        ' The DataSet only serves to write the .xsd: one of its tables is new, and one already
        ' exists in the database.
        Dim ds As New DataSet("Update8")
        Dim created = ds.Tables.Add("GxNew8")
        ' MaxLength 40 is set on Code, yet the check below expects nvarchar 30 for the new table.
        created.Columns.Add("Code", GetType(String)).MaxLength = 40
        created.Columns.Add("Qty", GetType(Integer))
        Dim existing = ds.Tables.Add("GxOld8")
        ' Note's MaxLength 80 is expected to widen the existing column from 20 to 80; Memo, with
        ' no MaxLength, is expected as nvarchar -1, which is how information_schema shows
        ' nvarchar(max).
        existing.Columns.Add("Note", GetType(String)).MaxLength = 80
        existing.Columns.Add("Added", GetType(Date))
        existing.Columns.Add("Memo", GetType(String))
        Directory.CreateDirectory(RRdata.RSFolder & "DBUpdates\")
        Dim file = RRdata.RSFolder & "DBUpdates\update8.xsd"
        ds.WriteXmlSchema(file)

        ' Constructing DBUpdate does all the work; no method is called on it.
        Dim update As New DBUpdate

        ' The applied schema file is deleted afterwards.
        Assert.False(IO.File.Exists(file))
        Assert.Equal({"Code nvarchar 30", "Qty int "}, Columns("GxNew8"))
        Assert.Equal({"Id nvarchar 30", "Note nvarchar 80", "Added datetime ", "Memo nvarchar -1"}, Columns("GxOld8"))
    End Sub

    <Fact>
    Public Sub DBCheckFillsLatitudesAndInterviewers()
        ' Descriptor 1 marks the contact whose DisplayName the interview's Interviewer text
        ' matches.
        Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, DisplayName) VALUES ('gx8-ivr', 1, 'Ivy Gx8 Interviewer')")
        Db.Exec("INSERT INTO Companies (CompanyId, CompanyName) VALUES ('gx8-lat', 'Gx8 Latitude')")
        Db.Exec("INSERT INTO Interviews (InterviewId, Interviewer) VALUES ('gx8-int', 'Ivy Gx8 Interviewer')")

        Dim update As New DBUpdate

        ' Latitude is expected to be filled with 0.0 for contacts and companies alike.
        Assert.Equal(0.0, CDbl(Db.Scalar("SELECT Latitude FROM Contacts WHERE ContactId = 'gx8-ivr'")))
        Assert.Equal(0.0, CDbl(Db.Scalar("SELECT Latitude FROM Companies WHERE CompanyId = 'gx8-lat'")))
        ' InterviewerId is filled with the ContactId whose DisplayName equals the Interviewer
        ' text.
        Assert.Equal("gx8-ivr", Db.Scalar("SELECT InterviewerId FROM Interviews WHERE InterviewId = 'gx8-int'"))
    End Sub

    <Fact>
    Public Sub DailyTickLiftsEmbargoesThatHaveExpired()
        ' Expiry offsets in days are yesterday, today and tomorrow, and each company has an
        ' embargoed contact.
        For Each c In {("past", -1), ("today", 0), ("next", 1)}
            Db.Exec("INSERT INTO Companies (CompanyId, Embargoed, EmbargoExpiry) VALUES (@p0, @p1, @p2)", "gx8-co-" & c.Item1, True, Date.Today.AddDays(c.Item2))
            Db.Exec("INSERT INTO Contacts (ContactId, CompanyId, Embargoed) VALUES (@p0, @p1, @p2)", "gx8-em-" & c.Item1, "gx8-co-" & c.Item1, True)
        Next

        DailyTick()

        ' An expiry today counts as expired, as does yesterday: the company's flag and date are
        ' cleared, and its contact's flag too.
        For Each c In {"past", "today"}
            Dim co = Db.Table("SELECT Embargoed, EmbargoExpiry FROM Companies WHERE CompanyId = @p0", "gx8-co-" & c).Rows(0)
            Assert.False(CBool(co("Embargoed")))
            Assert.True(co.IsNull("EmbargoExpiry"))
            Assert.False(CBool(Db.Scalar("SELECT Embargoed FROM Contacts WHERE ContactId = @p0", "gx8-em-" & c)))
        Next
        ' An expiry tomorrow leaves the company, its date and its contact unchanged.
        Assert.True(CBool(Db.Scalar("SELECT Embargoed FROM Companies WHERE CompanyId = 'gx8-co-next'")))
        Assert.Equal(Date.Today.AddDays(1), CDate(Db.Scalar("SELECT EmbargoExpiry FROM Companies WHERE CompanyId = 'gx8-co-next'")))
        Assert.True(CBool(Db.Scalar("SELECT Embargoed FROM Contacts WHERE ContactId = 'gx8-em-next'")))
    End Sub

    <Fact>
    Public Sub ClearanceExpiringInItsWindowTakesST31Status()
        ' The type-31 service row's Status is the status given to lapsed clearances.
        Db.Exec("INSERT INTO Services (ServiceId, ServiceType, Status) VALUES ('gx8-st31', 31, 'Clearance Lapsed')")
        ' Expiries are 2 days ago, 6 days ago and tomorrow, each at noon; only the first is
        ' expected to fall in the window.
        For Each c In {("in", -2), ("old", -6), ("future", 1)}
            Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, ContactStatus) VALUES (@p0, 2, 'online')", "gx8-cl-" & c.Item1)
            Db.Exec("INSERT INTO Certifications (CertificationId, ContactId, ExpiryDate) VALUES (@p0, @p0, @p1)", "gx8-cl-" & c.Item1, Date.Today.AddDays(c.Item2).AddHours(12))
        Next
        Try
            ' Menus runs after the insert and before ClearanceExpiry, which does its work in its
            ' constructor.
            Menus()
            Dim expiry As New ClearanceExpiry
        Finally
            ' Remove deletes the row and calls Menus again, so later tests do not see this
            ' service.
            Remove("Services", "ServiceId", "gx8-st31")
        End Try

        Assert.Equal("Clearance Lapsed", Status("gx8-cl-in"))
        Assert.Equal("online", Status("gx8-cl-old"))
        Assert.Equal("online", Status("gx8-cl-future"))
    End Sub

    <Fact>
    Public Sub DailyTickTurnsStatusJournalIntoLogItems()
        Dim yesterday = Date.Today.AddDays(-1).AddHours(15)
        ' Settings Id 198 is present only for this run and is removed in the Finally.
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES ('gx8-s198', 198)")
        Dim journal = "INSERT INTO Journal (EventId, Event, EntityId, Text, RegDate) VALUES (@p0, @p1, 'gx8-sl', @p2, @p3)"
        Db.Exec(journal, "gx8-j54", 54, "Status online for 12 days", yesterday)
        Db.Exec(journal, "gx8-j53", 53, "Other event", yesterday)
        ' Only event 54 entries dated yesterday are turned into log items and removed; event 53
        ' and tomorrow's event 54 stay in Journal.
        Db.Exec(journal, "gx8-j54-next", 54, "Dated tomorrow", Date.Today.AddDays(1))
        Try
            Menus()
            DailyTick()
        Finally
            Remove("Settings", "SettingsId", "gx8-s198")
        End Try

        Dim logs = Db.Table("SELECT Subject, LogDate FROM LogItems WHERE ItemId = 'gx8-sl'")
        Assert.Equal(1, logs.Rows.Count)
        Assert.Equal("Status online for 12 days", logs.Rows(0)("Subject"))
        ' LogDate keeps the day of the journal entry but not its time: 15:00 yesterday becomes
        ' 10:00 yesterday.
        Assert.Equal(Date.Today.AddDays(-1).AddHours(10), CDate(logs.Rows(0)("LogDate")))
        Assert.Equal({"gx8-j53", "gx8-j54-next"}, Db.Table("SELECT EventId FROM Journal WHERE EntityId = 'gx8-sl' ORDER BY EventId").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub CareerGapRule1TakesTeachersWithoutAssignmentFor88Days()
        ' gx8-ng-old's only assignment ended 100 days ago; gx8-ng-recent's latest ended 10 days ago. Both have one name.
        For Each a In {("old", "a", -100), ("recent", "a", -100), ("recent", "b", -10)}
            Dim id = "gx8-ng-" & a.Item1
            ' The contact is inserted only for the "a" item, so gx8-ng-recent's second contract
            ' reuses it.
            If a.Item2 = "a" Then Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, DisplayName, ContactStatus) VALUES (@p0, 2, 'Gx8 Teacher', 'online')", id)
            Db.Exec("INSERT INTO Contracts2 (ContractId, OperativeId) VALUES (@p0, @p1)", id & a.Item2, id)
            ' Each contract gets an Availability row ending at its day offset: -100 for both first
            ' contracts, -10 for the second.
            Db.Exec("INSERT INTO Availability (AvailabilityId, ContractId, EndDate) VALUES (@p0, @p0, @p1)", id & a.Item2, Date.Today.AddDays(a.Item3))
        Next

        CareerGap()

        Assert.Equal("Career Gap", Status("gx8-ng-old"))
        ' DateStatusChanged is set to today at 08:00.
        Assert.Equal(Date.Today.AddHours(8), CDate(Db.Scalar("SELECT DateStatusChanged FROM Contacts WHERE ContactId = 'gx8-ng-old'")))
        Assert.Equal("Status changed to Career Gap after no assignments for 88 days.", Db.Scalar("SELECT Subject FROM LogItems WHERE ItemId = 'gx8-ng-old'"))
        ' Its latest end, 10 days ago, is inside the 88 days, so gx8-ng-recent keeps its status
        ' even though its first contract ended 100 days ago.
        Assert.Equal("online", Status("gx8-ng-recent"))
    End Sub

    <Fact>
    Public Sub CareerGapRule2TakesBarredTeachersNeverAssigned()
        Db.Exec("INSERT INTO Certificates (CertificateId, Certificate) VALUES ('gx8-barred', 'Barred Children List')")
        ' Certificates are issued 100 or 10 days ago; the "assigned" contact also gets a contract
        ' below.
        For Each c In {("never", -100), ("newcert", -10), ("assigned", -100)}
            Dim id = "gx8-bc-" & c.Item1
            Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, DisplayName, ContactStatus) VALUES (@p0, 2, @p0, 'Enhanced DBS')", id)
            Db.Exec("INSERT INTO Certifications (CertificationId, ContactId, CertificateId, IssueDate) VALUES (@p0, @p0, 'gx8-barred', @p1)", id, Date.Today.AddDays(c.Item2))
        Next
        Db.Exec("INSERT INTO Contracts2 (ContractId, OperativeId) VALUES ('gx8-bc-assigned', 'gx8-bc-assigned')")

        CareerGap()

        ' Issued 100 days ago with no contract gives Career Gap.
        Assert.Equal("Career Gap", Status("gx8-bc-never"))
        Assert.StartsWith("Status changed to Career Gap. Teacher never assigned", Db.Scalar("SELECT Subject FROM LogItems WHERE ItemId = 'gx8-bc-never'").ToString)
        ' Issued only 10 days ago leaves the status unchanged, and so does the contract held by
        ' gx8-bc-assigned.
        Assert.Equal("Enhanced DBS", Status("gx8-bc-newcert"))
        Assert.Equal("Enhanced DBS", Status("gx8-bc-assigned"))
    End Sub

    <Fact>
    Public Sub DailyTickPutsCandidatesOnAssignment()
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES ('gx8-s258', 258)")
        ' Each tuple holds the key, the EndDate offset and the starting status; all contracts
        ' started 30 days ago and end tomorrow or ended 7 days ago.
        For Each c In {("on", 1, "online"), ("dnu", 1, "Do Not Use"), ("ended", -7, "On Assignment")}
            Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, ContactStatus) VALUES (@p0, 2, @p1)", "gx8-as-" & c.Item1, c.Item3)
            Db.Exec("INSERT INTO Contracts2 (ContractId, OperativeId, StartDate, EndDate) VALUES (@p0, @p0, @p1, @p2)", "gx8-as-" & c.Item1, Date.Today.AddDays(-30), Date.Today.AddDays(c.Item2))
        Next
        Try
            Menus()
            DailyTick()
        Finally
            Remove("Settings", "SettingsId", "gx8-s258")
        End Try

        Assert.Equal("On Assignment", Status("gx8-as-on"))
        ' Exactly one log item is written for the status change.
        Assert.Equal(1, CInt(Db.Scalar("SELECT COUNT(*) FROM LogItems WHERE ItemId = 'gx8-as-on'")))
        ' Do Not Use is kept even with a running contract.
        Assert.Equal("Do Not Use", Status("gx8-as-dnu"))
        Assert.Equal("online", Status("gx8-as-ended"))
        ' A contact On Assignment whose contract ended 7 days ago goes back to online.
        Assert.Equal("Status changed to online: no assignment runs today.", Db.Scalar("SELECT Subject FROM LogItems WHERE ItemId = 'gx8-as-ended'"))
    End Sub

    <Fact>
    Public Sub DailyTickMailsWhenDiskSpaceIsBelowST49()
        ' A threshold of 1000000 GiB lies above any free space, so the daily tick must send one
        ' mail.
        Assert.Equal(1, DiskMails("gx8-low@example.com", 1000000, AddressOf DailyTick))
    End Sub

    <Fact>
    Public Sub NoDiskSpaceMailAboveST49()
        ' With a threshold of 0 no mail is expected; DiskCheck is called directly instead of
        ' through the daily tick.
        Assert.Equal(0, DiskMails("gx8-fine@example.com", 0, Sub() Call New DiskSpaceCheck().DiskCheck()))
    End Sub

    ' Mails the SMTP stand-in received for the recipient after run, with an ST49 row of that threshold (GiB).
    Friend Function DiskMails(recipient As String, gib As Integer, run As Action) As Integer
        ' UsersLicenced carries the threshold in GiB, and Description the recipient.
        Db.Exec("INSERT INTO Services (ServiceId, ServiceType, ConnectionString, Description, UsersLicenced) VALUES ('gx8-st49', 49, '127.0.0.1', @p0, @p1)", recipient, gib)
        Try
            Menus()
            run()
        Finally
            Remove("Services", "ServiceId", "gx8-st49")
        End Try
        Dim box = "/tmp/gartelix-tests/mail/box/new"
        ' Mails are counted as files in the mail folder's new directory whose text contains the
        ' recipient, and a missing directory counts as none; each test uses its own recipient
        ' because files from earlier tests are not removed.
        Return If(Directory.Exists(box), Directory.GetFiles(box).Count(Function(f) IO.File.ReadAllText(f).Contains(recipient)), 0)
    End Function

    Friend Sub DailyTick()
        ' newDay True runs the daily round.
        fx.Service.Timer2Tick(newDay:=True)
    End Sub

    Friend Sub Menus()
        fx.Service.SetMenus()
    End Sub

    Friend Sub Remove(table As String, key As String, id As String)
        ' Only the id is a parameter, while the table and column names are joined into the SQL
        ' text; Menus then runs so the service drops the deleted row.
        Db.Exec("DELETE FROM " & table & " WHERE " & key & " = @p0", id)
        Menus()
    End Sub

    Friend Sub CareerGap()
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES ('gx8-s230', 230)")
        Try
            Menus()
            ' The rule runs only if RRdata.notWorkingStatus is set after Menus, which is why the
            ' Settings row with Id 230 is inserted first.
            If RRdata.notWorkingStatus Then Call New SetNotWorkedStatus(RRdata.ConnectString).Run()
        Finally
            Remove("Settings", "SettingsId", "gx8-s230")
        End Try
    End Sub

    Friend Function Status(contactId As String) As String
        Return Db.Scalar("SELECT ContactStatus FROM Contacts WHERE ContactId = @p0", contactId).ToString
    End Function

    Friend Function Columns(table As String) As String()
        ' Each column becomes "name type length" in ORDINAL_POSITION order; a NULL length joins as
        ' an empty string, so an int column reads as "Qty int " with a trailing space.
        Return Db.Table("SELECT COLUMN_NAME, DATA_TYPE, CHARACTER_MAXIMUM_LENGTH FROM information_schema.Columns WHERE TABLE_NAME = @p0 ORDER BY ORDINAL_POSITION", table).
            Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray
    End Function
End Class
