
''' <summary>
''' The client's reads through the remoting objects the service registers, on rows each test inserts.
''' </summary>
<Collection("service")>
Public Class ReadTests
    ''' <summary>A fresh key for this test's rows.</summary>
    Friend Shared Function NewId() As String
        ' "r4" plus the first 14 GUID hex digits gives a 16-character key, for example
        ' "r41a2b3c4d5e6f70", so rows from different tests never collide in the shared database.
        Return "r4" & Guid.NewGuid.ToString("N").Substring(0, 14)
    End Function

    ' How GetStringKey ends today.
    Friend Shared Function KeyDay() As String
        ' The year as two digits followed by the unpadded day of the year; on day 45 of a year
        ' ending in 26 this gives "2645", and on day 5 it gives "265".
        Return Date.Now.ToString("yy") & Date.Now.DayOfYear
    End Function

    Friend Shared Sub AddContact(id As String, descriptor As Integer, lastName As String, Optional company As String = Nothing, Optional companyId As String = Nothing)
        ' Every contact gets the same UserName "r4user" and comments; LastName is also used as
        ' DisplayName, and company and companyId may be Nothing.
        Exec("INSERT INTO Contacts (ContactId, Descriptor, LastName, DisplayName, UserName, Company, CompanyId, Comments) VALUES (@p0, @p1, @p2, @p2, N'r4user', @p3, @p4, N'notes')",
             id, descriptor, lastName, company, companyId)
    End Sub

    Friend Shared Sub AddVacancy(jobNumber As String, contactId As String, company As String, user As String)
        ' Status is always 0 and RegDate is today; contactId may be Nothing, as in
        ' ListsAndDashboards.
        Exec("INSERT INTO Vacancies (JobNumber, ContactId, Status, UserName, Company, JobTitle, RegDate, VacancyDetails) VALUES (@p0, @p1, 0, @p3, @p2, N'Welder', @p4, N'details')",
             jobNumber, contactId, company, user, Date.Today)
    End Sub

    <Fact>
    Public Sub ContactSetBranches()
        ' Descriptors 1, 2 and 0 make three contacts whose contact sets each pull different
        ' related tables.
        Dim client = NewId(), cand = NewId(), plain = NewId(), job = NewId()
        AddContact(client, 1, "Client" & client)
        AddContact(cand, 2, "Cand" & cand)
        AddContact(plain, 0, "Plain" & plain)
        Exec("INSERT INTO Addresses (AddressId, ContactId, City) VALUES (@p0, @p1, N'Leeds')", NewId(), client)
        Exec("INSERT INTO ClientTerms (ContactId, VATNo) VALUES (@p0, N'GB1')", client)
        AddVacancy(job, client, "Acme", "r4user")
        ' The attachment's Id is the vacancy's job number and its Ref is the client's id, so it
        ' appears in the client's set only through the client's vacancy.
        Exec("INSERT INTO Attachments (AttachmentId, Id, Type, AttachmentType, Ref) VALUES (@p0, @p1, 1, 5, @p2)", NewId(), job, client)
        Exec("INSERT INTO Candidates (ContactId, NINumber) VALUES (@p0, N'AB1')", cand)
        Exec("INSERT INTO BankDetails (BankDetailsId, BankName) VALUES (@p0, N'Bank')", cand)
        Exec("INSERT INTO CandidateRefs (RefsId) VALUES (@p0)", cand)
        ' The short list row names the client in ClientId, which is how the candidate's set comes
        ' to include the client's contact row.
        Exec("INSERT INTO CandidatesList2 (ShortListId, JobNumber, ContactId, ClientId) VALUES (@p0, N'', @p1, @p2)", NewId(), cand, client)
        Exec("INSERT INTO Interviews (InterviewId, CandidateId, VacancyId) VALUES (@p0, @p1, @p2)", NewId(), cand, job)
        Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId, SkillId) VALUES (@p0, @p1, N's1')", NewId(), cand)
        Exec("INSERT INTO LogItems (LogItemId, ItemId, Subject) VALUES (@p0, @p1, N'call')", NewId(), plain)
        Dim f As New RSFunctions1

        Dim ds = f.GetContactSet(client)
        Assert.Equal("Leeds", ds.Tables("Addresses").Rows(0)("City"))
        Assert.Equal("GB1", ds.Tables("ClientTerms").Rows(0)("VATNo"))
        Assert.Equal(job, ds.Tables("Vacancies").Rows.Cast(Of DataRow).Single()("JobNumber"))
        Assert.Equal(job, ds.Tables("Attachments").Rows.Cast(Of DataRow).Single()("Id"))

        ds = f.GetContactSet(cand)
        Assert.Equal("AB1", ds.Tables("Candidates").Rows(0)("NINumber"))
        Assert.Equal(1, ds.Tables("BankDetails").Rows.Count)
        Assert.Equal(1, ds.Tables("CandidateRefs").Rows.Count)
        Assert.Equal(1, ds.Tables("CandidatesList2").Rows.Count)
        Assert.Equal(1, ds.Tables("Interviews").Rows.Count)
        Assert.NotNull(ds.Tables("Contacts").Rows.Find(client))
        ' HasSkills is set on the candidate's row because of its SkillInstances row, although the
        ' Contacts insert never set that column.
        Assert.True(CBool(ds.Tables("Contacts").Rows.Find(cand)("HasSkills")))

        ds = f.GetContactSet(plain)
        Assert.Equal("call", ds.Tables("LogItems").Rows(0)("Subject"))
        Assert.Equal(0, ds.Tables("Candidates").Rows.Count)
        Assert.Equal("Plain" & plain, f.GetContact(plain).Rows(0)("LastName"))
        ' Only the plain contact has a log item, so the list of two ids yields one row.
        Assert.Equal(1, f.GetContactLogs(New ArrayList From {plain, cand}).Rows.Count)
    End Sub

    <Fact>
    Public Sub CompanyAndVacancySets()
        Dim co = NewId(), branch = NewId(), subBranch = NewId(), contact = NewId(), job = NewId(), cand = NewId(), contract = NewId()
        ' The apostrophe in the company name checks that company values are quoted correctly
        ' wherever the company is looked up by name.
        Dim name = "O'Neill " & co
        Exec("INSERT INTO Companies (CompanyId, CompanyName, Description, HasSkills) VALUES (@p0, @p1, N'd', 0)", co, name)
        Exec("INSERT INTO Companies (CompanyId, CompanyName) VALUES (@p0, N'Branch')", branch)
        Exec("INSERT INTO Companies (CompanyId, CompanyName) VALUES (@p0, N'Sub')", subBranch)
        ' Branch links form a chain, company to branch and branch to sub-branch, and the company
        ' set must return both levels in that order.
        Exec("INSERT INTO BranchCompanies (BranchIndexId, CompanyId, BranchCompanyId) VALUES (@p0, @p1, @p2)", NewId(), co, branch)
        Exec("INSERT INTO BranchCompanies (BranchIndexId, CompanyId, BranchCompanyId) VALUES (@p0, @p1, @p2)", NewId(), branch, subBranch)
        ' The hot list's Username "r4co" matches the user argument passed to GetCompanySet.
        Exec("INSERT INTO HotLists (HotListId, ObjectId, Type, Username, HotListName) VALUES (@p0, @p1, 0, N'r4co', N'hot')", NewId(), co)
        AddContact(contact, 1, "Boss", name, co)
        AddVacancy(job, contact, name, "r4user")
        Exec("INSERT INTO CandidatesList2 (ShortListId, JobNumber, ContactId) VALUES (@p0, @p1, @p2)", NewId(), job, cand)
        Exec("INSERT INTO Interviews (InterviewId, VacancyId) VALUES (@p0, @p1)", NewId(), job)
        ' The contract id is never inserted anywhere else; GetOperatives finds the time row by
        ' ContractId alone.
        Exec("INSERT INTO OperativesTime (Id, ContractId) VALUES (@p0, @p1)", NewId(), contract)
        Dim f As New RSFunctions1

        Dim ds = f.GetCompanySet(co, "r4co")
        Assert.Equal(contact, ds.Tables("Contacts").Rows.Cast(Of DataRow).Single()("ContactId"))
        Assert.Equal({branch, subBranch}, ds.Tables("BranchCompanies").Rows.Cast(Of DataRow).Select(Function(r) r("BranchCompanyId").ToString).ToArray())
        Assert.Equal(1, ds.Tables("HotLists").Rows.Count)
        Assert.Equal(job, ds.Tables("Vacancies").Rows(0)("JobNumber"))
        Assert.Equal(name, f.GetCompany(co).Rows(0)("CompanyName"))

        ds = f.GetVacancySet(job)
        Assert.Equal(cand, ds.Tables("CandidatesList2").Rows(0)("ContactId"))
        Assert.Equal(1, ds.Tables("Interviews").Rows.Count)
        Assert.Equal(contact, f.GetVacancy(job).Rows(0)("ContactId"))
        Assert.Equal(1, f.GetOperatives(contract).Rows.Count)
    End Sub

    <Fact>
    Public Sub EmptyIdsGiveNewKeyedRows()
        Dim f As New RSFunctions1
        For Each t In {f.GetContactSet("").Tables("Contacts"), f.GetCompanySet("", "").Tables("Companies"), f.GetVacancySet("").Tables("Vacancies"), f.NewEntry("Contacts")}
            ' Each call with an empty id returns exactly one new row whose first column is a fresh
            ' key: six digits, a dash, four digits, a dash, then KeyDay.
            Assert.Matches("^\d{6}-\d{4}-" & KeyDay() & "$", t.Rows.Cast(Of DataRow).Single()(0).ToString)
        Next
    End Sub

    <Fact>
    Public Sub ListsAndDashboards()
        Dim user = NewId(), job = NewId(), cand = NewId()
        Exec("INSERT INTO Desktop (DesktopId, UserName, Ref) VALUES (@p0, @p1, N'desk')", NewId(), user)
        ' One diary entry a day ago and one thirty days ago, so a 7-day window returns only the
        ' recent one.
        Exec("INSERT INTO DiaryTable (DiaryId, Username, Type, ItemDate) VALUES (@p0, @p1, 5, @p2)", NewId(), user, Date.Today.AddDays(-1))
        Exec("INSERT INTO DiaryTable (DiaryId, Username, Type, ItemDate) VALUES (@p0, @p1, 5, @p2)", NewId(), user, Date.Today.AddDays(-30))
        AddContact(cand, 2, "Short" & cand)
        ' The vacancy has no contact but is owned by this test's user, which is what InterviewList
        ' looks it up by.
        AddVacancy(job, Nothing, "Acme", user)
        Exec("INSERT INTO CandidatesList2 (ShortListId, JobNumber, ContactId) VALUES (@p0, @p1, @p2)", NewId(), job, cand)
        Dim f As New RSFunctions1, p As New RSProperties1

        Assert.Equal("desk", f.GetDeskTop(user).Rows(0)("Ref"))
        Assert.Equal(1, f.GetDiary(user, 7).Rows.Count)
        Assert.Single(f.GetVacanciesSummary().Tables("CandidatesList2").Select("JobNumber = '" & job & "'"))
        Dim ds = f.InterviewList(user)
        Assert.Equal(cand, ds.Tables("Contacts").Rows.Cast(Of DataRow).Single()("ContactId"))
        Assert.Equal(job, ds.Tables("Vacancies").Rows.Cast(Of DataRow).Single()("JobNumber"))
        Assert.Equal(1, ds.Tables("CandidatesList2").Rows.Count)
        ' The expected counts are read live from the database because other tests add rows of
        ' their own; DataCounts must return the same four counts in the same order.
        Dim expected = {"Contacts WHERE Descriptor = 1", "Contacts WHERE Descriptor = 2", "Companies", "Vacancies WHERE Status = 0"}.Select(Function(q) CInt(Scalar("SELECT count(*) FROM " & q)))
        Assert.Equal(expected, p.DataCounts().Cast(Of Object).Select(Function(c) CInt(c)))
        ' ServerTime is compared with the local clock's hour.
        Assert.Equal(Date.Now.Hour, p.ServerTime())
        Assert.Contains("Contacts", p.GetDataTables().Cast(Of String))
    End Sub

    <Fact>
    Public Sub IndexesAndNameLookups()
        Dim cand = NewId(), client = NewId(), co = NewId(), job = NewId()
        ' Six hex digits from the id make the apostrophe surname unique to this test, for example
        ' "O'Hara1a2b3c".
        Dim last = "O'Hara" & cand.Substring(2, 6)
        AddContact(cand, 2, last)
        AddContact(client, 1, last)
        Exec("INSERT INTO Companies (CompanyId, CompanyName) VALUES (@p0, @p1)", co, "D'Arcy " & co)
        AddVacancy(job, client, "D'Arcy " & co, "r4user")
        Dim f As New RSFunctions1, w As New WDS1
        ' The index methods take raw WHERE text, so the apostrophe is doubled here, for example
        ' "O''Hara1a2b3c"; ContactsByName and CompaniesByName take the plain name.
        Dim quoted = last.Replace("'", "''")

        Assert.Equal(2, f.GetContactsIndex("LastName = '" & quoted & "'").Rows.Count)
        Assert.Equal(co, f.GetCompaniesIndex("CompanyName LIKE 'D''Arcy " & co & "%'").Rows.Cast(Of DataRow).Single()("CompanyId"))
        Assert.Equal(job, f.GetVacanciesIndex("Company ='D''Arcy " & co & "'").Rows.Cast(Of DataRow).Single()("JobNumber"))
        ' With -1 both contacts of that surname come back, with 2 a five-character prefix of the
        ' surname still finds the candidate, and with 0 no row comes back.
        Assert.Equal(2, w.ContactsByName(last, -1).Rows.Count)
        Dim found = w.ContactsByName(last.Substring(0, 5), 2).Select("ContactId = '" & cand & "'").Single()
        Assert.Equal({last, "r4user"}, {found("LastName"), found("UserName")})
        Assert.Equal(0, w.ContactsByName(last, 0).Rows.Count)
        Assert.Equal(co, w.CompaniesByName("D'Arcy " & co).Rows.Cast(Of DataRow).Single()("CompanyId"))
    End Sub

    <Fact>
    Public Sub SqlPassThrough()
        Dim id = NewId()
        AddContact(id, 2, "Pass" & id)
        ' HitCount starts at 4 so IncrementItem must return 5, and the time of day in RegDate must
        ' survive GetDateItem.
        Exec("UPDATE Contacts SET RegDate = @p1, HitCount = 4 WHERE ContactId = @p0", id, New Date(2026, 3, 4, 9, 30, 0))
        Dim f As New RSFunctions1, p As New RSProperties1, s As New RSDatasave1
        Dim where = "LastName = 'Pass" & id & "'"

        Assert.Equal(id, f.SelectFromTable("Contacts", where).Rows(0)("ContactId"))
        Assert.Equal(id, f.SQLQuery("Contacts", "Select * FROM Contacts WHERE " & where).Rows(0)("ContactId"))
        ' A single string argument is the query itself, while the two-argument form also names the
        ' result table.
        Assert.Equal(1, CInt(f.SQLQuery("SELECT count (*) AS n FROM Contacts WHERE " & where).Rows(0)("n")))
        Assert.Equal("Pass" & id, f.GetItem("Contacts", id, "LastName"))
        Assert.Equal(New Date(2026, 3, 4, 9, 30, 0), f.GetDateItem("Contacts", id, "RegDate"))
        Assert.Equal(1, p.GetCount("SELECT count (*) FROM Contacts WHERE " & where))
        Assert.Equal(1, p.GetItemsCount("Contacts", where))

        Assert.True(s.SQLNonQuery("Update Contacts Set JobTitle = 'Fitter' Where ContactId = '" & id & "'"))
        Exec("CREATE TABLE Drop" & id & " (a int)")
        ' SQLNonQuery must return False for a DROP statement even with leading spaces; the table
        ' is dropped directly afterwards so nothing is left behind.
        Assert.False(s.SQLNonQuery("  DROP TABLE Drop" & id))
        Exec("DROP TABLE Drop" & id)
        ' SetStringItem takes the table, column, key column, value and id as Hashtable entries and
        ' writes Acme into this contact's Company.
        Assert.True(s.SetStringItem(New Hashtable From {{"Table", "Contacts"}, {"Column", "Company"}, {"KeyColumn", "ContactId"}, {"Value", "Acme"}, {"Id", id}}))
        Assert.Equal(5, s.IncrementItem("Contacts", id, "HitCount"))
        Dim row = Table("SELECT JobTitle, Company, HitCount FROM Contacts WHERE ContactId = @p0", id).Rows(0)
        Assert.Equal({"Fitter", "Acme", "5"}, {row(0).ToString, row(1).ToString, row(2).ToString})
    End Sub

    <Fact>
    Public Sub SchemaKeysAndMenus()
        Dim f As New RSFunctions1, p As New RSProperties1, s As New RSDatasave1
        Assert.Equal("ContactId", f.GetEmptyDataSet().Tables("Contacts").PrimaryKey(0).ColumnName)
        ' A name with no matching table is left out of the sub data set, and GetEmptyTable returns
        ' Nothing for it.
        Dim sub1 = p.GetSubDataSet(New ArrayList From {"Contacts", "Vacancies", "NoSuchTable"})
        Assert.Equal({"Contacts", "Vacancies"}, sub1.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray())
        Assert.Equal(0, p.GetEmptyTable("Companies").Rows.Count)
        Assert.Null(p.GetEmptyTable("NoSuchTable"))
        Assert.Matches("^\d{6}-\d{4}-" & KeyDay() & "$", s.GetStringKey())

        Dim title = NewId(), setting = NewId()
        Exec("INSERT INTO Titles (TitleId, Title) VALUES (@p0, N'Dr')", title)
        ' While a Settings row with Id 66 is loaded, RRdata.retrieveContactLogs is False; the
        ' Finally block removes the row and reloads so that later tests see True again.
        Exec("INSERT INTO Settings (SettingsId, Id) VALUES (@p0, 66)", setting)
        Try
            s.MenusUpdated()
            Assert.NotNull(f.GetMenuTables().Tables("Titles").Rows.Find(title))
            Assert.False(RRdata.retrieveContactLogs)
        Finally
            Exec("DELETE FROM Settings WHERE SettingsId = @p0", setting)
            s.MenusUpdated()
        End Try
        Assert.True(RRdata.retrieveContactLogs)
    End Sub

    <Fact>
    Public Sub InvoicingReads()
        Dim inv = NewId(), office = NewId(), user = NewId()
        Exec("INSERT INTO Invoices (InvoiceId, InvoiceNumber, InvoiceDate, CompanyName) VALUES (@p0, N'INV9', @p1, @p2)", inv, Date.Today, "Co " & inv)
        Exec("INSERT INTO InvoiceItems (InvoiceItemId, InvoiceId) VALUES (@p0, @p1)", NewId(), inv)
        Exec("INSERT INTO Disbursements (DisbursementId, InvoiceId) VALUES (@p0, @p1)", NewId(), inv)
        Exec("INSERT INTO LogItems (LogItemId, ItemId, Type, Subject) VALUES (@p0, @p1, 8, N'sent')", NewId(), inv)
        Exec("INSERT INTO Offices (OfficeId, NextInvoiceNo) VALUES (@p0, 41)", office)
        Exec("INSERT INTO Users (UserId, UserName) VALUES (@p0, @p0)", user)
        Dim i As New Invoicing

        Dim ds = i.GetInvoiceSet(inv)
        Assert.Equal({1, 1, 1, 1}, {"Invoices", "InvoiceItems", "Disbursements", "LogItems"}.Select(Function(t) ds.Tables(t).Rows.Count).ToArray())
        Assert.Equal("INV9", i.GetInvoicesIndex("CompanyName = N'Co " & inv & "'").Rows.Cast(Of DataRow).Single()("InvoiceNumber"))
        Assert.Equal(inv, i.GetInvoices("CompanyName = N'Co " & inv & "'").Rows.Cast(Of DataRow).Single()("InvoiceId"))
        Assert.NotNull(i.GetUsers().Rows.Find(user))
        ' GetNextInvoiceNo returns the office's current number, 41, and the stored value is
        ' advanced to 42.
        Assert.Equal(41, i.GetNextInvoiceNo(office))
        Assert.Equal(42, CInt(Scalar("SELECT NextInvoiceNo FROM Offices WHERE OfficeId = @p0", office)))
    End Sub

    <Fact>
    Public Sub TcpClientReadsAContact()
        Dim id = NewId()
        AddContact(id, 2, "Remote" & id)
        ' The object comes back as a transparent proxy, so GetContact goes through the remoting
        ' channel rather than running in this process.
        Dim f = Remote(Of RSFunctions1)()
        Assert.True(Runtime.Remoting.RemotingServices.IsTransparentProxy(f))
        Assert.Equal("Remote" & id, f.GetContact(id).Rows(0)("LastName"))
    End Sub
End Class
