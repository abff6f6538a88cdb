Imports System.Data.SqlClient

''' <summary>
''' Saves, deletes, reassignments, licence refusals and invoice saves, called as a client calls them:
''' over the service's TCP remoting channel.
''' </summary>
<Collection("service")>
Public Class SaveTests

    <Fact>
    Public Sub SaveDataInsertsUpdatesAndDeletesButKeepsContacts()
        ' Each test makes its own key prefix so the LIKE queries below see only this test's rows
        ' in the shared database.
        Dim k = NewId()
        Db.Exec("INSERT INTO Contacts (ContactId, DisplayName) VALUES (@p0, 'Old'), (@p1, 'Kept')", k & "c1", k & "c3")
        Db.Exec("INSERT INTO Companies (CompanyId, CompanyName) VALUES (@p0, 'Old Co'), (@p1, 'Gone Co')", k & "k1", k & "k2")
        ' The client-side DataSet comes from the service with the Contacts and Companies schemas.
        ' Load then fills it, so the edits below are tracked as changes against rows the client
        ' already holds.
        Dim ds = Remote(Of RSProperties1)().GetSubDataSet(New ArrayList From {"Contacts", "Companies"})
        Load(ds, "Contacts", k & "c1", k & "c3")
        Load(ds, "Companies", k & "k1", k & "k2")

        ds.Tables("Contacts").Rows.Find(k & "c1")("DisplayName") = "New"
        ' Only the first column is given, which is the key. The rest take their defaults, and the
        ' row goes in as Added.
        ds.Tables("Contacts").Rows.Add(k & "c2")
        ' Deleting a Contacts row on the client is expected to leave it in the database (c3 is
        ' still read back below). A deleted Companies row (k2), by contrast, is expected to be
        ' gone.
        ds.Tables("Contacts").Rows.Find(k & "c3").Delete()
        ds.Tables("Companies").Rows.Find(k & "k1")("CompanyName") = "New Co"
        ds.Tables("Companies").Rows.Find(k & "k2").Delete()
        ds.Tables("Companies").Rows.Add(k & "k3")
        ' SaveData returns the text "OK" when it applies the modified, added and deleted rows of
        ' every table in the set.
        Assert.Equal("OK", Remote(Of RSDatasave1)().SaveData(ds))

        ' Ordering by ContactId gives c1, c2, c3, so row 0 is the edited contact and row 1 the new
        ' one.
        Dim c = Db.Table("SELECT ContactId, DisplayName, LastUpdate, LastMailShot FROM Contacts WHERE ContactId LIKE @p0 ORDER BY ContactId", k & "%")
        Assert.Equal({k & "c1", k & "c2", k & "c3"}, c.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal("New", c.Rows(0)("DisplayName"))
        ' The service is expected to stamp LastUpdate on an updated contact, so only the date part
        ' is compared.
        Assert.Equal(Date.Today, CDate(c.Rows(0)("LastUpdate")).Date)
        ' The newly added contact c2 was given no LastMailShot, so this pins the fixed value the
        ' save fills in for it.
        Assert.Equal(New Date(2001, 1, 2), c.Rows(1)("LastMailShot"))
        Dim co = Db.Table("SELECT CompanyId, CompanyName FROM Companies WHERE CompanyId LIKE @p0 ORDER BY CompanyId", k & "%")
        ' k2 is missing here and k3 is present, which shows that Companies deletes and inserts
        ' both reach the database.
        Assert.Equal({k & "k1", k & "k3"}, co.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal("New Co", co.Rows(0)("CompanyName"))

        ' A row that was deleted meanwhile cannot be updated, and the save says so.
        ds.AcceptChanges()
        ' The row is removed in the database only. The client still holds it as Unchanged, so the
        ' next edit becomes an update that finds no row.
        Db.Exec("DELETE FROM Companies WHERE CompanyId = @p0", k & "k1")
        ds.Tables("Companies").Rows.Find(k & "k1")("CompanyName") = "Newer Co"
        ' A failed update is reported by this fixed string rather than by an exception crossing
        ' the channel.
        Assert.Equal("Save to database error", Remote(Of RSDatasave1)().SaveData(ds))
    End Sub

    <Fact>
    Public Sub DBUpdateReportsANewerRowAndSavesAnOlderOne()
        Dim k = NewId()
        ' The database copy was last written ten minutes ago. That time is compared with the time
        ' the client passes to DBUpdate.
        Db.Exec("INSERT INTO Contacts (ContactId, DisplayName, LastUpdate) VALUES (@p0, 'Theirs', @p1)", k, Date.Now.AddMinutes(-10))
        Dim ds = Remote(Of RSProperties1)().GetSubDataSet(New ArrayList From {"Contacts"})
        Load(ds, "Contacts", k)
        ds.Tables("Contacts").Rows(0)("DisplayName") = "Mine"

        ' The client claims it read the data twenty minutes ago, which is before the database
        ' row's LastUpdate, so the change counts as a clash. It is returned as a "Violations"
        ' table and not saved.
        Dim clash = Remote(Of RSDatasave1)().DBUpdate(ds, Date.Now.AddMinutes(-20))
        Assert.Equal("Violations", clash.TableName)
        Dim v = clash.Rows.Cast(Of DataRow).Single()
        ' Each violation row names the table, column, client value, database value, item key and
        ' the word "Concurrency".
        Assert.Equal({"Contacts", "DisplayName", "Mine", "Theirs", k, "Concurrency"}, {v("TableName"), v("ColumnName"), v("CurrentValue"), v("dbValue"), v("ItemId"), v("Description")})
        Assert.Equal("Theirs", Db.Scalar("SELECT DisplayName FROM Contacts WHERE ContactId = @p0", k))

        ' Passing the current time makes the database row older than the client's read, so the
        ' update goes through. Nothing is returned when there are no violations.
        Assert.Null(Remote(Of RSDatasave1)().DBUpdate(ds, Date.Now))
        Assert.Equal("Mine", Db.Scalar("SELECT DisplayName FROM Contacts WHERE ContactId = @p0", k))

        Db.Exec("DELETE FROM Contacts WHERE ContactId = @p0", k)
        ' Once the row is gone the update has nothing to match. The result's first row reports the
        ' table and key with ErrorType 0.
        Dim gone = Remote(Of RSDatasave1)().DBUpdate(ds, Date.Now).Rows(0)
        Assert.Equal({"Contacts", k, 0}, {gone("TableName"), gone("ItemId"), gone("ErrorType")})
    End Sub

    <Fact>
    Public Sub DeleteItemClearsTheContactAndItsRelatedRows()
        Dim k = NewId()
        ' Every related table below gets a row tied to k through its own linking column. The keys
        ' use suffixes of k so that they stay distinct.
        Db.Exec("INSERT INTO Contacts (ContactId, DisplayName) VALUES (@p0, 'Gone')", k)
        Db.Exec("INSERT INTO Candidates (ContactId) VALUES (@p0)", k)
        Db.Exec("INSERT INTO BankDetails (BankDetailsId) VALUES (@p0)", k)
        Db.Exec("INSERT INTO CandidateRefs (RefsId) VALUES (@p0)", k)
        Db.Exec("INSERT INTO Interviews (InterviewId, ClientId) VALUES (@p0, @p1)", k & "i", k)
        Db.Exec("INSERT INTO CandidatesList2 (ShortListId, ContactId) VALUES (@p0, @p1)", k & "s", k)
        Db.Exec("INSERT INTO LogItems (LogItemId, ItemId) VALUES (@p0, @p1)", k & "l", k)
        Db.Exec("INSERT INTO Attachments (AttachmentId, Id) VALUES (@p0, @p1)", k & "a", k)
        Db.Exec("INSERT INTO Addresses (AddressId, ContactId) VALUES (@p0, @p1)", k & "d", k)
        Db.Exec("INSERT INTO Desktop (DesktopId, Ref) VALUES (@p0, @p1)", k & "t", k)
        Db.Exec("INSERT INTO Notes (NotesId, ContactId) VALUES (@p0, @p1)", k & "n", k)
        Db.Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId) VALUES (@p0, @p1)", k & "k", k)
        Db.Exec("INSERT INTO HotLists (HotListId, ObjectId) VALUES (@p0, @p1)", k & "h", k)
        ' A vacancy whose key equals k checks that deleting a contact does not reach Vacancies,
        ' and that DeleteItem refuses that table.
        Db.Exec("INSERT INTO Vacancies (JobNumber, RegDate) VALUES (@p0, @p1)", k, Date.Now)
        Dim save = Remote(Of RSDatasave1)()

        ' DeleteItem returns True when it removed the contact. The loop below then checks that
        ' every related row went with it.
        Assert.True(save.DeleteItem("Contacts", k))
        For Each t In {"Contacts WHERE ContactId", "Candidates WHERE ContactId", "BankDetails WHERE BankDetailsId", "CandidateRefs WHERE RefsId",
                       "Interviews WHERE ClientId", "CandidatesList2 WHERE ContactId", "LogItems WHERE ItemId", "Attachments WHERE Id",
                       "Addresses WHERE ContactId", "Desktop WHERE Ref", "Notes WHERE ContactId", "SkillInstances WHERE ObjectId", "HotLists WHERE ObjectId"}
            ' Each entry supplies "table WHERE column", so every query reads COUNT(*) of rows
            ' still linked to k.
            Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM " & t & " = @p0", k)))
        Next
        ' A second delete of the same contact finds nothing and returns False.
        Assert.False(save.DeleteItem("Contacts", k))
        Assert.False(save.DeleteItem("Vacancies", k))
        ' The vacancy survives the refused delete, so the False result means nothing was deleted.
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Vacancies WHERE JobNumber = @p0", k)))
    End Sub

    <Fact>
    Public Sub ChangeUserMovesRecordsAndLeavesASyncRow()
        Dim k = NewId()
        ' Only the target user name has a Users row. The source name exists only in the owned
        ' records, which is enough for the basic transfer.
        Db.Exec("INSERT INTO Users (UserId, UserName) VALUES (@p0, @p1)", k & "u", k & "to")
        Db.Exec("INSERT INTO Contacts (ContactId, UserName) VALUES (@p0, @p1)", k, k & "from")
        Db.Exec("INSERT INTO Vacancies (JobNumber, UserName, RegDate) VALUES (@p0, @p1, @p2)", k, k & "from", Date.Now)
        Db.Exec("INSERT INTO Companies (CompanyId, Owner) VALUES (@p0, @p1)", k, k & "from")
        ' An unknown target user is refused with this message, and the next line confirms nothing
        ' moved.
        Assert.Equal("Error in change user - new user not found in Users table", Remote(Of RSDatasave1)().ChangeUser(k & "from", k & "nobody"))
        Assert.Equal(k & "from", Db.Scalar("SELECT UserName FROM Contacts WHERE ContactId = @p0", k))
        ' The shared flag is turned on only around the successful transfer. The Finally block
        ' switches it back so other tests in the "service" collection see it off.
        RRdata.sendViaMSMQ = True
        Try
            Assert.Equal("Basic User transfer successful", Remote(Of RSDatasave1)().ChangeUser(k & "from", k & "to"))
        Finally
            RRdata.sendViaMSMQ = False
        End Try
        ' The contact takes both the new user name and that user's UserId, looked up from the
        ' Users table.
        Assert.Equal({k & "to", k & "u"}, Db.Table("SELECT UserName, UserId FROM Contacts WHERE ContactId = @p0", k).Rows(0).ItemArray)
        Assert.Equal(k & "to", Db.Scalar("SELECT UserName FROM Vacancies WHERE JobNumber = @p0", k))
        Assert.Equal(k & "to", Db.Scalar("SELECT Owner FROM Companies WHERE CompanyId = @p0", k))
        ' The transfer also leaves an Attachments row whose Ref is the old name and Folder the new
        ' one. The test expects AttachmentType 36 on it for the basic transfer.
        Assert.Equal(36, CInt(Db.Scalar("SELECT AttachmentType FROM Attachments WHERE Ref = @p0 AND Folder = @p1", k & "from", k & "to")))
    End Sub

    <Fact>
    Public Sub FullChangeUserMovesEveryUserAndOwnerColumn()
        Dim k = NewId()
        ' Both users exist here because the full transfer needs the existing user as well as the
        ' new one.
        Db.Exec("INSERT INTO Users (UserId, UserName) VALUES (@p0, @p1), (@p2, @p3)", k & "f", k & "from", k & "t", k & "to")
        Db.Exec("INSERT INTO Contacts (ContactId, UserName) VALUES (@p0, @p1)", k, k & "from")
        Db.Exec("INSERT INTO DiaryTable (DiaryId, Username) VALUES (@p0, @p1)", k, k & "from")
        Db.Exec("INSERT INTO Companies (CompanyId, Owner) VALUES (@p0, @p1)", k, k & "from")
        Dim save = Remote(Of RSDatasave1)()
        ' The users were inserted just above, yet the first call fails. The full transfer
        ' evidently checks the service's cached Users data, which has not been refreshed yet.
        Assert.Equal("Error in change user - existing user not found in Users table", save.FullChangeUser(k & "from", k & "to"))
        ' Refreshing the cached data makes the just-inserted users visible, so the second call
        ' succeeds.
        save.MenusUpdated()
        RRdata.sendViaMSMQ = True
        Try
            Assert.Equal("Full User transfer successful", save.FullChangeUser(k & "from", k & "to"))
        Finally
            RRdata.sendViaMSMQ = False
        End Try
        Assert.Equal({k & "to", k & "t"}, Db.Table("SELECT UserName, UserId FROM Contacts WHERE ContactId = @p0", k).Rows(0).ItemArray)
        ' Unlike the basic transfer, the full one also reaches diary rows (DiaryTable.Username).
        Assert.Equal(k & "to", Db.Scalar("SELECT Username FROM DiaryTable WHERE DiaryId = @p0", k))
        Assert.Equal(k & "to", Db.Scalar("SELECT Owner FROM Companies WHERE CompanyId = @p0", k))
        ' The old user's own Users row keeps its name. Only the records that point at the user are
        ' moved.
        Assert.Equal(k & "from", Db.Scalar("SELECT UserName FROM Users WHERE UserId = @p0", k & "f"))
        ' The full transfer leaves a sync row in the same form, but the test expects
        ' AttachmentType 47 here instead of 36.
        Assert.Equal(47, CInt(Db.Scalar("SELECT AttachmentType FROM Attachments WHERE Ref = @p0 AND Folder = @p1", k & "from", k & "to")))
    End Sub

    <Fact>
    Public Sub LicenceCallsRefuseWithoutAValidCode()
        Dim props = Remote(Of RSProperties1)()
        ' These defaults are checked only when no licence row of ServiceType 0 exists, because a
        ' shared database may already hold one.
        If CLng(Db.Scalar("SELECT COUNT(*) FROM Services WHERE ServiceType = 0")) = 0 Then
            Assert.Equal(2, props.RegisterClient("ws-t5"))
            Assert.Equal(Date.MinValue, props.GetExpiryDate())
            Assert.Equal("", props.GetSecurityCode())
        End If
        ' A code that is too short is rejected before any other check.
        Assert.Equal("Invalid code - insufficient characters", props.SecurityCode("123456"))
        ' A code of full length that does not validate gets the plain "Invalid code" reply.
        Assert.Equal("Invalid code", props.SecurityCode("123005311226ABCDEFGH"))

        Dim k = NewId()
        ' The expired licence row goes straight into the database, so the cached client data must
        ' be reloaded before the service sees it.
        Db.Exec("INSERT INTO Services (ServiceId, ServiceType, AuthorisationCode, ExpiryDate, UsersLicenced) VALUES (@p0, 0, 'expired', '2020-01-31', 5)", k)
        Try
            Remote(Of RSDatasave1)().MenusUpdated()
            Assert.Equal(2, props.RegisterClient("ws-t5"))
            ' The first cached ServiceType 0 row may belong to another test. The two asserts below
            ' therefore compare the service's answers with whichever row the cache holds first.
            Dim row = RRdata.dsClientData.Tables("Services").Select("ServiceType=0")(0)
            Assert.Equal(row("ExpiryDate"), props.GetExpiryDate())
            Assert.Equal(row("AuthorisationCode"), props.GetSecurityCode())
            ' The test's own expired row is checked among all cached ServiceType 0 rows, not just
            ' the first.
            Assert.Contains(New Date(2020, 1, 31), RRdata.dsClientData.Tables("Services").Select("ServiceType=0").Select(Function(r) CDate(r("ExpiryDate"))))
        Finally
            ' Deleting the row and reloading the cache in Finally keeps the expired licence from
            ' leaking into later tests.
            Db.Exec("DELETE FROM Services WHERE ServiceId = @p0", k)
            Remote(Of RSDatasave1)().MenusUpdated()
        End Try
    End Sub

    <Fact>
    Public Sub ClientClosedAndTwitterPostFreeSeats()
        ' Two client names are put into the server's shared client list so that the calls below
        ' can be seen removing them.
        RRdata.alClientList.Add("ws-t5a")
        RRdata.alClientList.Add("ws-t5b")
        ' The name is passed with padding and in upper case, yet the lower-case entry is removed.
        ' Matching therefore trims and ignores case.
        Remote(Of RSDatasave1)().ClientClosed(" WS-T5A ")
        Assert.DoesNotContain("ws-t5a", RRdata.alClientList.Cast(Of String))
        ' An ordinary user name makes TwitterPost return False and leaves the other client listed.
        Assert.False(Remote(Of RSFiles1)().TwitterPost("someone", "x"))
        Assert.Contains("ws-t5b", RRdata.alClientList.Cast(Of String))
        ' With the one user name the test passes here, TwitterPost returns True and the whole
        ' client list is cleared.
        Assert.True(Remote(Of RSFiles1)().TwitterPost("OpsDeskUser", "x"))
        Assert.Empty(RRdata.alClientList)
    End Sub

    <Fact>
    Public Sub SaveInvoicesSavesTheInvoiceAndRefreshesUsers()
        Dim k = NewId()
        Dim inv = Remote(Of Invoicing)()
        ' Passing Nothing gets the invoice set's schema with no invoice rows, ready for the client
        ' to add one.
        Dim ds = inv.GetInvoiceSet(Nothing)
        ' Rows.Add with one value sets only the first column, the invoice key. The columns set on
        ' the next line fill in the rest.
        Dim r = ds.Tables("Invoices").Rows.Add(k)
        r("InvoiceNumber") = "INV-" & k : r("InvoiceNetTotal") = 1234.56D : r("CurrencyRate") = 1.2345D : r("ReadOnly") = True : r("InvoiceDate") = New Date(2026, 12, 1)
        ds.Tables("InvoiceItems").Rows.Add(k & "i").Item("InvoiceId") = k
        ' A Users table taken from GetEmptyTable rides along in the invoice set to check that
        ' SaveInvoices saves it too.
        ds.Tables.Add(Remote(Of RSProperties1)().GetEmptyTable("Users"))
        ds.Tables("Users").Rows.Add(k & "u").Item("UserName") = k & "user"
        ' A null result means the save raised no violations.
        Assert.Null(inv.SaveInvoices(ds, Date.Now))

        ' Reading the invoice back by its key proves the decimal, Boolean and date columns survive
        ' the round trip unchanged.
        Dim saved = inv.GetInvoiceSet(k)
        Dim i = saved.Tables("Invoices").Rows(0)
        Assert.Equal({"INV-" & k, 1234.56D, 1.2345D, True, New Date(2026, 12, 1)}, {i("InvoiceNumber"), i("InvoiceNetTotal"), i("CurrencyRate"), i("ReadOnly"), i("InvoiceDate")})
        Assert.Equal(Date.Today, CDate(i("Lastupdate")).Date)
        Assert.Equal(k & "i", saved.Tables("InvoiceItems").Rows(0)("InvoiceItemId"))
        ' The saved user appears in the service's cached client data without a separate refresh,
        ' so SaveInvoices updates that cache as well.
        Assert.Single(RRdata.dsClientData.Tables("Users").Select("UserName = '" & k & "user'"))
    End Sub

    Friend Shared Function NewId() As String
        ' The result is "t5" plus 12 hex digits from a new GUID, 14 characters in all. The prefix
        ' marks the rows this file writes.
        Return "t5" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    ''' <summary>Fills a client's table with the rows of the given keys, as a client holds them.</summary>
    Friend Shared Sub Load(ds As DataSet, table As String, ParamArray ids() As String)
        ' The table must have a primary key, and only its first column is used as the lookup
        ' column.
        Dim key = ds.Tables(table).PrimaryKey(0).ColumnName
        For Each id In ids
            ' Table and key names are joined into the SQL text while the id travels as a
            ' parameter. Each id gets its own connection and adapter.
            Using cn As New SqlConnection(RRdata.ConnectString), da As New SqlDataAdapter("SELECT * FROM " & table & " WHERE " & key & " = @p0", cn)
                da.SelectCommand.Parameters.AddWithValue("@p0", id)
                ' Fill merges into the existing table by primary key and leaves the rows
                ' Unchanged, so later edits in the tests count as modifications.
                da.Fill(ds.Tables(table))
            End Using
        Next
    End Sub
End Class
