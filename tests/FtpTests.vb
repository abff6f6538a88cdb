Imports System.Reflection
Imports System.Xml.Linq
Imports Newtonsoft.Json.Linq

''' <summary>
''' The FTP jobs: the files they upload to the FTP stand-in's folder.
''' </summary>
<Collection("service")>
Public Class FtpTests
    Implements IDisposable

    ''' <summary>
    ''' Folder where the files uploaded by the jobs end up; Uploaded reads from here.
    ''' </summary>
    Friend Const FtpFolder As String = "/tmp/gartelix-tests/ftp"
    Private ReadOnly fixture As ServiceFixture

    ''' <summary>
    ''' xUnit passes in the fixture of the "service" collection, so every test here drives the same
    ''' service instance.
    ''' </summary>
    Public Sub New(fixture As ServiceFixture)
        Me.fixture = fixture
    End Sub

    ''' <summary>
    ''' xUnit disposes the test class instance after each test, so this cleanup runs after every
    ''' test; it removes rows by the FTP- prefix and by the service types 12, 15, 25 and 44 that
    ''' AddService is given in this class.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Db.Exec("DELETE FROM Services WHERE ServiceType IN (12, 15, 25, 44)")
        Db.Exec("DELETE FROM Settings WHERE SettingsId LIKE 'FTP-%'")
        Db.Exec("DELETE FROM Vacancies WHERE JobNumber LIKE 'FTP-%'")
        ' Each test calls SetMenus after adding its rows and before ticking; calling it again
        ' after the deletes lets the next test start from the cleaned tables.
        fixture.Service.SetMenus()
    End Sub

    ''' <summary>A Services row pointing at the FTP stand-in, after 08:00 each day.</summary>
    Friend Shared Sub AddService(id As String, type As Integer, siteCode As String, fileName As String, Optional status As String = Nothing, Optional itemValue2 As String = Nothing)
        ' Every FTP service gets the same connection string and logon; Description carries the
        ' name of the file to upload, which Uploaded later reads from FtpFolder.
        Db.Exec("INSERT INTO Services (ServiceId, ServiceType, SiteCode, ConnectionString, LogonName, Password, Description, Status, ItemValue2, BackupTime) " &
                "VALUES (@p0, @p1, @p2, '127.0.0.1:2121', 'gartelix', 'gartelix', @p3, @p4, @p5, '2009-01-01 08:00:00')", id, type, siteCode, fileName, status, itemValue2)
    End Sub

    Friend Shared Sub AddVacancy(jobNumber As String, title As String, status As Integer, show As Boolean, Optional webCategory As String = Nothing, Optional keySkills As String = Nothing, Optional details As String = Nothing)
        ' Company, Location, PositionRU and the dates are fixed, and the reminder and web-notes
        ' tests expect that Location and PositionRU back in the uploaded XML; Status and
        ' ShowOnWebsite are what the jobs select on.
        Db.Exec("INSERT INTO Vacancies (JobNumber, VacancyId, JobTitle, Status, JobStatus, ShowOnWebsite, WebCategory, KeySkills, VacancyDetails, Company, Location, PositionRU, RegDate, LastUpdate) " &
                "VALUES (@p0, 7, @p1, @p2, 'Open', @p3, @p4, @p5, @p6, 'Acme', 'Leeds', N'Сварщик', '2026-12-01', '2026-12-10 09:00:00')", jobNumber, title, status, show, webCategory, keySkills, details)
    End Sub

    Friend Shared Function Uploaded(fileName As String) As String
        ' File.ReadAllText throws when the job wrote no file, so the test fails with a
        ' missing-file error instead of an assertion.
        Return File.ReadAllText(Path.Combine(FtpFolder, fileName))
    End Function

    ''' <summary>The housekeeping timer on a new day, then its next tick.</summary>
    Private Sub NewDayThenTick()
        ' The newDay tick comes first; the uploads are checked only after the regular tick that
        ' follows it.
        fixture.Service.Timer2Tick(newDay:=True)
        fixture.Service.Timer2Tick()
    End Sub

    <Fact>
    Public Sub DailyVacanciesToWebUploadsShownOpenVacancies()
        AddService("FTP-ST12", 12, "agency", "daily-FTP.xml")
        AddVacancy("FTP-V1", "Welder", 0, True)
        AddVacancy("FTP-V2", "Fitter", 0, False)
        fixture.Service.SetMenus()
        NewDayThenTick()

        ' Each vacancy is one Vacancies element under the root, found by its JobNumber child.
        Dim rows = XDocument.Parse(Uploaded("daily-FTP.xml")).Root.Elements("Vacancies")
        Assert.Equal("Welder", rows.Single(Function(v) v.Element("JobNumber").Value = "FTP-V1").Element("JobTitle").Value)
        ' FTP-V2 is open but has ShowOnWebsite False, so it is left out.
        Assert.DoesNotContain(rows, Function(v) v.Element("JobNumber").Value = "FTP-V2")
        ' LastBackup on the service row records that the daily job ran today.
        Assert.Equal(Date.Today, CDate(Db.Scalar("SELECT LastBackup FROM Services WHERE ServiceId='FTP-ST12'")))
    End Sub

    <Fact>
    Public Sub DailyVacanciesToWebOnDradelioSiteWritesMonsterVacanciesOfItsCategory()
        ' For this site code, Status carries the category to publish, and the file uses Vacancy
        ' elements with Reference children.
        AddService("FTP-ST12D", 12, "DradeLio-ru", "monster-FTP.xml", status:="Engineering")
        ' Settings Id 68 supplies the admin e-mail address written into each vacancy.
        Db.Exec("INSERT INTO Settings (SettingsId, Id, StrValue1) VALUES ('FTP-S68', 68, 'jobs@dradelio.test')")
        ' FTP-V3 is hidden from the website but in the category, and FTP-V4 is shown but in
        ' another category: here the category, not ShowOnWebsite, picks the vacancies.
        AddVacancy("FTP-V3", "Engineer", 0, False, "Engineering", "", "Build_things" & vbLf)
        AddVacancy("FTP-V4", "Clerk", 0, True, "Office")
        Db.Exec("INSERT INTO Notes (NotesId, ContactId, SeqNo, Text) VALUES ('FTP-N1', 'FTP-V3', 1, 'Site work.')")
        fixture.Service.SetMenus()
        NewDayThenTick()

        Dim rows = XDocument.Parse(Uploaded("monster-FTP.xml")).Root.Elements("Vacancy")
        Dim v3 = rows.Single(Function(v) v.Element("Reference").Value = "FTP-V3")
        ' The details "Build_things" plus a line feed become "Build things" (underscore to space,
        ' line feed dropped), and FTP-V3's note text follows after <br/>.
        Assert.Equal("Build things<br/>Site work.", v3.Element("Description").Value)
        Assert.Equal("jobs@dradelio.test", v3.Element("AdminUserEmailAddress").Value)
        Assert.Equal("Engineering", v3.Element("Category").Value)
        Assert.DoesNotContain(rows, Function(v) v.Element("Reference").Value = "FTP-V4")
    End Sub

    <Fact>
    Public Sub Timer4UploadsToEverySiteAndTakesVacanciesOffTheList()
        ' Two type-15 services with different file names show that one Timer4 round uploads to
        ' each site.
        AddService("FTP-ST15A", 15, "agency", "periodic-a-FTP.xml")
        AddService("FTP-ST15B", 15, "agency", "periodic-b-FTP.xml")
        ' The user whose Email matches the vacancy's KeySkills is the one expected on the log item
        ' below.
        Db.Exec("INSERT INTO Users (UserId, UserName, ShortUser, Email) VALUES ('FTP-U1', 'Ann Smith', 'ANNS', 'ann@agency.test')")
        AddVacancy("FTP-V5", "Rigger", 3, True, keySkills:="ann@agency.test")
        fixture.Service.SetMenus()
        ' Timer4_Elapsed is called directly, so a Timer4 is provided when the service has none
        ' yet.
        If fixture.Service.Timer4 Is Nothing Then fixture.Service.Timer4 = New Timers.Timer
        ' The handler is private, so it is found by reflection as a non-public instance method and
        ' invoked with Nothing for sender and event args, without waiting for the timer to fire.
        GetType(Service1).GetMethod("Timer4_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(fixture.Service, {Nothing, Nothing})

        For Each name In {"periodic-a-FTP.xml", "periodic-b-FTP.xml"}
            Dim v5 = XDocument.Parse(Uploaded(name)).Root.Elements("Vacancies").Single(Function(v) v.Element("JobNumber").Value = "FTP-V5")
            Assert.Equal("Rigger", v5.Element("JobTitle").Value)
        Next
        ' After the upload, the vacancy is taken off the website list.
        Assert.False(CBool(Db.Scalar("SELECT ShowOnWebsite FROM Vacancies WHERE JobNumber='FTP-V5'")))
        Assert.Equal("ANNS", Db.Scalar("SELECT ShortUser FROM LogItems WHERE ItemId='FTP-V5' AND Subject='Vacancy sent to web site'"))
        Dim journal = Db.Table("SELECT Text, Username FROM Journal WHERE EntityId='FTP-V5' AND Event=25")
        ' One journal row per site: two services give two Event 25 rows, each with its service's
        ' connection string as Text.
        Assert.Equal(2, journal.Rows.Count)
        Assert.All(journal.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("127.0.0.1:2121", r("Text")))
    End Sub

    <Fact>
    Public Sub Timer4OnDradelioSiteWithItemValue2UploadsWebNotesAndKeepsVacanciesListed()
        ' ItemValue2 is set here; with this site code the vacancy is expected to stay listed and
        ' unlogged after the upload.
        AddService("FTP-ST15D", 15, "dradelio", "uploaded-FTP.xml", itemValue2:="keep")
        AddVacancy("FTP-V6", "Welder", 3, True, keySkills:="bob@agency.test")
        ' A text file under Vacancies\WebNotes\<JobNumber> supplies the AboutCompany element.
        Directory.CreateDirectory(RRdata.RSFolder & "Vacancies\WebNotes\FTP-V6")
        File.WriteAllText(RRdata.RSFolder & "Vacancies\WebNotes\FTP-V6\about.txt", "About Acme")
        fixture.Service.SetMenus()
        If fixture.Service.Timer4 Is Nothing Then fixture.Service.Timer4 = New Timers.Timer
        GetType(Service1).GetMethod("Timer4_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(fixture.Service, {Nothing, Nothing})

        Dim v6 = XDocument.Parse(Uploaded("uploaded-FTP.xml")).Root.Elements("Vacancy").Single(Function(v) v.Element("ReferenceNo").Value = "FTP-V6")
        Assert.Equal("About Acme", v6.Element("AboutCompany").Value)
        ' TitleRUS comes from PositionRU, the fixed value set by AddVacancy.
        Assert.Equal("Сварщик", v6.Element("TitleRUS").Value)
        ' Here the admin e-mail comes from the vacancy's KeySkills, with no Settings row involved.
        Assert.Equal("bob@agency.test", v6.Element("AdminUserEmailAddress").Value)
        Assert.True(CBool(Db.Scalar("SELECT ShowOnWebsite FROM Vacancies WHERE JobNumber='FTP-V6'")))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM LogItems WHERE ItemId='FTP-V6'")))
    End Sub

    <Fact>
    Public Sub InterviewAlertsUploadTomorrowsInterviews()
        AddService("FTP-ST25", 25, "agency", "reminders-FTP.xml")
        AddVacancy("FTP-V7", "Engineer", 0, False)
        Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, DisplayName, MobileTel) VALUES ('FTP-C1', 2, 'Olga Petrova', '+7 900 1234567')")
        ' Tomorrow at 14:30, from AddHours(14.5); a second interview one day later must not
        ' appear.
        Dim tomorrow = Date.Today.AddDays(1).AddHours(14.5)
        Db.Exec("INSERT INTO Interviews (InterviewId, InterviewDate, Company, CandidateId, VacancyId) VALUES ('FTP-I1', @p0, 'Acme', 'FTP-C1', 'FTP-V7')", tomorrow.ToString("yyyy-MM-dd HH:mm:ss"))
        Db.Exec("INSERT INTO Interviews (InterviewId, InterviewDate, Company, CandidateId, VacancyId) VALUES ('FTP-I2', @p0, 'Later Ltd', 'FTP-C1', 'FTP-V7')", tomorrow.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss"))
        fixture.Service.SetMenus()
        NewDayThenTick()

        ' Filtering on the mobile number ignores reminders that come from other data in the
        ' database.
        Dim reminders = XDocument.Parse(Uploaded("reminders-FTP.xml")).Root.Elements("Reminder").Where(Function(r) r.Element("Mobile").Value = "+7 900 1234567").ToList
        Assert.Single(reminders)
        Assert.Equal("Olga Petrova", reminders(0).Element("Name").Value)
        ' aka holds the first word of DisplayName.
        Assert.Equal("Olga", reminders(0).Element("aka").Value)
        ' The interview time is written in dd.MM.yyyy HH:mm form.
        Assert.Equal(tomorrow.ToString("dd.MM.yyyy HH:mm"), reminders(0).Element("InterviewDate").Value)
        Assert.Equal("Acme", reminders(0).Element("CompanyName").Value)
        ' Location is taken from the interview's vacancy, the fixed value from AddVacancy.
        Assert.Equal("Leeds", reminders(0).Element("Location").Value)
        Assert.Equal(Date.Today, CDate(Db.Scalar("SELECT LastBackup FROM Services WHERE ServiceId='FTP-ST25'")))
    End Sub

    <Fact>
    Public Sub InterviewRemindersLeaveOutNoMobileConfidentialAndRussiaWithoutNewsletter()
        AddService("FTP-ST25R", 25, "agency", "reminders-rules-FTP.xml")
        AddVacancy("FTP-V8", "Engineer", 0, False)
        AddVacancy("FTP-V9", "Confidential role", 0, False)
        AddVacancy("FTP-V10", "Engineer", 0, False)
        ' FTP-V10's location starts with Russia, which is one of the rules under test.
        Db.Exec("UPDATE Vacancies SET Location='Russia, Moscow' WHERE JobNumber='FTP-V10'")
        ' FTP-C2 has no mobile, FTP-C3 has a mobile but no newsletter, and FTP-C4 has both.
        Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, DisplayName, MobileTel, Newsletter) VALUES ('FTP-C2', 2, 'No Mobile', NULL, 1), ('FTP-C3', 2, 'Has Mobile', '+44 7700 1', 0), ('FTP-C4', 2, 'Has News', '+44 7700 2', 1)")
        Dim tomorrow = Date.Today.AddDays(1).AddHours(9).ToString("yyyy-MM-dd HH:mm:ss")
        ' Each triple is interview, candidate and vacancy: FTP-C3 is booked only for the
        ' confidential FTP-V9 and the Russian FTP-V10, so both of its interviews fall under a
        ' rule, while FTP-C4, with the newsletter flag, still gets a reminder for FTP-V10.
        For Each i In {({"FTP-I3", "FTP-C2", "FTP-V8"}), ({"FTP-I4", "FTP-C3", "FTP-V9"}), ({"FTP-I5", "FTP-C3", "FTP-V10"}), ({"FTP-I6", "FTP-C4", "FTP-V10"})}
            Db.Exec("INSERT INTO Interviews (InterviewId, InterviewDate, Company, CandidateId, VacancyId) VALUES (@p0, @p1, 'Acme', @p2, @p3)", i(0), tomorrow, i(1), i(2))
        Next
        fixture.Service.SetMenus()
        NewDayThenTick()

        Dim names = XDocument.Parse(Uploaded("reminders-rules-FTP.xml")).Root.Elements("Reminder").Select(Function(r) r.Element("Name").Value).ToList
        Assert.DoesNotContain("No Mobile", names)
        Assert.DoesNotContain("Has Mobile", names)
        Assert.Contains("Has News", names)
    End Sub

    ''' <summary>
    ''' The Clock trait only labels the test for xUnit's trait filtering.
    ''' </summary>
    <Fact, Trait("Clock", "Evening")>
    Public Sub FTPCandidateDetailsUploadsActiveCandidatesAsJson()
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES ('FTP-S258', 258)")
        AddService("FTP-ST44", 44, "agency", "candidates-FTP.json")
        ' FTP-C5 is active with a padded JobTitle, FTP-C6 is wfu with NULL StartYear and HomeCity,
        ' and FTP-C7 is placed; only the first two are expected in the upload.
        Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, ContactStatus, JobTitle, Location, Discipline, StartYear, HomeCity) VALUES " &
                "('FTP-C5', 2, 'active', ' Nurse ', 'Leeds', 'Care', 2010, 'York'), ('FTP-C6', 2, 'wfu', 'Porter', 'Hull', 'Estates', NULL, NULL), ('FTP-C7', 2, 'placed', 'Cook', 'Hull', 'Catering', 2001, NULL)")
        Db.Exec("INSERT INTO Skills (SkillId, Skill) VALUES ('FTP-K1', 'Triage'), ('FTP-K2', 'Phlebotomy')")
        Db.Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId, SkillId) VALUES ('FTP-SI1', 'FTP-C5', 'FTP-K1'), ('FTP-SI2', 'FTP-C5', 'FTP-K2')")
        fixture.Service.SetMenus()
        NewDayThenTick()

        Dim list = JArray.Parse(Uploaded("candidates-FTP.json"))
        ' Each candidate is serialised compactly so the whole object, key order included, is
        ' compared as one string.
        Dim json = Function(id As String) list.Single(Function(c) c("Id").ToString = id).ToString(Newtonsoft.Json.Formatting.None)
        ' " Nurse " is trimmed, StartYear 2010 becomes the string "2010" in YearQualified,
        ' HomeCity becomes Seeking, and the two SkillInstances give the Skills array in that
        ' order.
        Assert.Equal("{""Id"":""FTP-C5"",""JobTitle"":""Nurse"",""Location"":""Leeds"",""Service"":""Care"",""YearQualified"":""2010"",""Seeking"":""York"",""Skills"":[""Triage"",""Phlebotomy""]}", json("FTP-C5"))
        ' With no StartYear, YearQualified is "0"; no HomeCity gives an empty Seeking; no skills
        ' gives null, not an empty array.
        Assert.Equal("{""Id"":""FTP-C6"",""JobTitle"":""Porter"",""Location"":""Hull"",""Service"":""Estates"",""YearQualified"":""0"",""Seeking"":"""",""Skills"":null}", json("FTP-C6"))
        Assert.DoesNotContain(list, Function(c) c("Id").ToString = "FTP-C7")
    End Sub
End Class
