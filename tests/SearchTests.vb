''' <summary>
''' Saved and Boolean searches, proximity and geocodes, the geodata fill, CV search and auto-skilling.
''' </summary>
<Collection("service")>
Public Class SearchTests

    Friend Shared Function NewId() As String
        ' The result is "s7" plus 14 hex digits, 16 characters, which is also short enough to
        ' serve as a contact's LastName.
        Return "s7" & Guid.NewGuid.ToString("N").Substring(0, 14)
    End Function

    ''' <summary>A candidate (Contacts row, Descriptor 2, and its Candidates row, not placed).</summary>
    Friend Shared Function Candidate(jobTitle As String, Optional city As String = Nothing, Optional lat As Object = Nothing, Optional lng As Object = Nothing) As String
        Dim id = NewId()
        ' The id doubles as LastName. City, Latitude and Longitude may be Nothing, which leaves
        ' them null.
        Db.Exec("INSERT INTO Contacts (ContactId, Descriptor, LastName, JobTitle, City, Latitude, Longitude) VALUES (@p0, 2, @p0, @p1, @p2, @p3, @p4)", id, jobTitle, city, lat, lng)
        ' Placed is 0 because DBSearch passes IncludePlaced False, and a placed candidate would be
        ' left out.
        Db.Exec("INSERT INTO Candidates (ContactId, Descriptor, Placed, SalaryWanted) VALUES (@p0, 2, 0, 0)", id)
        Return id
    End Function

    ''' <summary>Search items as the client sends them: {Name, SearchType, SearchField, Operator, StringValue (also the SearchString)} each.</summary>
    Friend Shared Function ItemRows(searchId As String, ParamArray rows()() As Object) As DataTable
        ' Clone copies the columns of the service's cached SearchItems table but none of its rows.
        Dim dt = RRdata.dsSubSet.Tables("SearchItems").Clone()
        For i = 0 To rows.Length - 1
            ' Element 4 fills two consecutive columns and element 3 comes after them. The row
            ' index gives the item's position. Element 5 defaults to 1 and element 6 to an empty
            ' string when they are absent.
            dt.Rows.Add(NewId(), searchId, rows(i)(0), rows(i)(1), rows(i)(2), i, rows(i)(4), rows(i)(4), rows(i)(3), If(rows(i).Length > 5, rows(i)(5), 1), False, If(rows(i).Length > 6, rows(i)(6), ""), False)
        Next
        Return dt
    End Function

    Friend Shared Function DBSearch(expr As String, items As DataTable) As DataTable
        ' SearchString holds the Boolean expression over item names such as "a AND b". Originator
        ' must match the Username of the hot-list rows written in
        ' EverySearchTypeFindsItsCandidate.
        Dim p As New Hashtable From {{"Name", "t"}, {"SearchId", items.Rows(0)("SearchId")}, {"SearchTable", "Contacts"}, {"SearchFor", "Candidates"},
                                     {"SearchString", expr}, {"IncludePlaced", False}, {"Originator", "s7user"}}
        Return Remote(Of WDS1)().DBSearch(p, items)
    End Function

    Friend Shared Function Ids(dt As DataTable, ParamArray mine() As String) As String()
        ' The result's first column is cut down to the ids in mine and ordered by their place in
        ' mine. This way other rows in the shared database and the result order do not affect the
        ' asserts.
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).Where(Function(x) mine.Contains(x)).OrderBy(Function(x) Array.IndexOf(mine, x)).ToArray()
    End Function

    ''' <summary>x: a and b; y: a only; z: b only (a = JobTitle, b = City).</summary>
    Friend Shared Function ThreeCandidates(ByRef items As DataTable) As String()
        Dim t = NewId()
        ' Both values carry t, so only this call's candidates match item a (JobTitle) or item b
        ' (City).
        items = ItemRows(NewId(), {"a", "Properties", "JobTitle", "Equals", "A" & t}, {"b", "Properties", "City", "Equals", "B" & t})
        ' x has both values, y only the job title and z only the city. So "a AND b" gives x, "a OR
        ' b" gives all three and "a NOT b" gives y.
        Return {Candidate("A" & t, "B" & t), Candidate("A" & t), Candidate("Other", "B" & t)}
    End Function

    Friend Shared Function GeoRow(table As String, postcode As String, lat As Double, lng As Double, Optional x As Integer = 0, Optional y As Integer = 0) As String
        ' The table name is joined into the SQL so one helper serves the UK, German and US
        ' postcode tables. Grid coordinates default to 0.
        Db.Exec("INSERT INTO " & table & " (GeoPostcodeId, Postcode, District, XCoord, YCoord, Latitude, Longitude) VALUES (@p0, @p1, 'Dist', @p2, @p3, @p4, @p5)", NewId(), postcode, x, y, lat, lng)
        Return postcode
    End Function

    <Fact>
    Public Sub DBSearchCombinesTwoItemsWithAndOrNot()
        Dim items As DataTable = Nothing
        Dim c = ThreeCandidates(items)
        Assert.Equal({c(0)}, Ids(DBSearch("a AND b", items), c))
        Assert.Equal({c(0)}, Ids(DBSearch("a and b", items), c))
        Assert.Equal(c, Ids(DBSearch("a OR b", items), c))
        Assert.Equal({c(1)}, Ids(DBSearch("a NOT b", items), c))
    End Sub

    <Fact>
    Public Sub SearchStringGroupsLeftToRightAndHonoursBrackets()
        Dim items As DataTable = Nothing
        Dim c = ThreeCandidates(items)
        ' The expression is read left to right: (b OR a) gives {x, y, z}, and NOT b then removes x
        ' and z, leaving y.
        Assert.Equal({c(1)}, Ids(DBSearch("b OR a NOT b", items), c))
        ' The brackets are evaluated first: a NOT b gives {y}, and OR with b's {x, z} gives all
        ' three.
        Assert.Equal(c, Ids(DBSearch("b OR (a NOT b)", items), c))
        ' Unbalanced brackets, either way round, make DBSearch return Nothing instead of a table.
        Assert.Null(DBSearch("(a OR b", items))
        Assert.Null(DBSearch("a OR b)", items))
    End Sub

    <Fact>
    Public Sub MergesKeepLargerSkillHitsOnOrAndSumThemOnAnd()
        Dim t = NewId(), k1 = NewId(), k2 = NewId()
        Db.Exec("INSERT INTO Skills (SkillId, Skill, SkillType) VALUES (@p0, @p1, 0)", k1, "K1" & t)
        Db.Exec("INSERT INTO Skills (SkillId, Skill, SkillType) VALUES (@p0, @p1, 0)", k2, "K2" & t)
        Dim x = Candidate("Fitter"), y = Candidate("Fitter")
        ' x holds skill 1 with 3 hits and skill 2 with 5; y holds only skill 1, with 2 hits.
        For Each si In {New Object() {x, k1, 3}, New Object() {x, k2, 5}, New Object() {y, k1, 2}}
            Db.Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId, SkillId, HitsCount) VALUES (@p0, @p1, @p2, @p3)", NewId(), si(0), si(1), si(2))
        Next
        ' The service's cached data is refreshed after the new Skills rows are written and before
        ' the searches use them.
        Call New RSDatasave1().MenusUpdated()
        Dim items = ItemRows(NewId(), {"k1", "KeySkills", "", "", "K1" & t, 1}, {"k2", "KeySkills", "", "", "K2" & t, 1})
        ' Rows.Find needs the result to carry a primary key on the candidate id.
        Dim hits = Function(dt As DataTable, id As String) CInt(dt.Rows.Find(id)("SkillsHitCount"))
        Dim r = DBSearch("k1 OR k2", items)
        Assert.Equal({x, y}, Ids(r, x, y))
        ' For OR, each candidate keeps its larger hit count: x has max(3, 5) = 5, and y has 2.
        Assert.Equal({5, 2}, {hits(r, x), hits(r, y)})
        r = DBSearch("k1 AND k2", items)
        Assert.Equal({x}, Ids(r, x, y))
        ' For AND, both hit counts are added: x has 3 + 5 = 8, and y drops out for lacking skill
        ' 2.
        Assert.Equal(8, hits(r, x))
        ' y holds skill 1 and not skill 2, so it is the only match for NOT.
        Assert.Equal({y}, Ids(DBSearch("k1 NOT k2", items), x, y))
    End Sub

    <Fact>
    Public Sub GetSearchesReturnsTheUsersSavedSearchWithItsItems()
        Dim t = NewId(), uid = NewId(), mine = NewId(), other = NewId()
        Db.Exec("INSERT INTO Users (UserId, UserName) VALUES (@p0, @p1)", uid, "U" & t)
        ' Only this private search has the user as Originator. The next one belongs to someone
        ' else and must not be returned.
        Db.Exec("INSERT INTO Searches (SearchId, Name, SearchFor, SearchString, Access, Originator) VALUES (@p0, 'Welders', 'Candidates', 'a AND b', 'Private', @p1)", mine, "U" & t)
        Db.Exec("INSERT INTO Searches (SearchId, Name, Access, Originator) VALUES (@p0, 'Theirs', 'Private', 'someone else')", other)
        For Each n In {"a", "b"}
            Db.Exec("INSERT INTO SearchItems (SearchItemId, SearchId, Name, SearchType) VALUES (@p0, @p1, @p2, 'Properties')", NewId(), mine, n)
        Next
        Dim cv = NewId()
        ' This attachment is tied to the user's id, not to a contact, and GetSearches is expected
        ' to return it as well.
        Db.Exec("INSERT INTO Attachments (AttachmentId, Id, AttachmentType, Filename) VALUES (@p0, @p1, 24, 'cv.rtf')", cv, uid)
        Call New RSDatasave1().MenusUpdated()
        Dim ds = Remote(Of WDS1)().GetSearches("U" & t, "")
        Dim searches = ds.Tables("Searches").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SearchId"))).ToList()
        Assert.Contains(mine, searches)
        Assert.DoesNotContain(other, searches)
        ' Sorting by Name makes the item order fixed for the comparison.
        Assert.Equal({"a", "b"}, ds.Tables("SearchItems").Select("SearchId = '" & mine & "'", "Name").Select(Function(r) CStr(r("Name"))).ToArray())
        Assert.Equal(1, ds.Tables("Attachments").Select("AttachmentId = '" & cv & "'").Length)
    End Sub

    <Fact>
    Public Sub EverySearchTypeFindsItsCandidate()
        Dim t = NewId()
        Dim c = Candidate("W" & t)
        Dim skid = NewId(), pskid = NewId(), segid = NewId(), certid = NewId(), stid = NewId(), profid = NewId()
        ' Each row written below gives the candidate exactly what one of the search types in cases
        ' needs to find it.
        Db.Exec("UPDATE Contacts SET Sector=@p1 WHERE ContactId=@p0", c, "Sec" & t)
        Db.Exec("UPDATE Candidates SET SalaryWanted=20000, NINumber=@p1 WHERE ContactId=@p0", c, "NI" & t)
        Db.Exec("INSERT INTO Skills (SkillId, Skill, SkillType) VALUES (@p0, @p1, 0)", skid, "Sk" & t)
        Db.Exec("INSERT INTO Skills (SkillId, Skill, SkillType) VALUES (@p0, @p1, 1)", pskid, "Ps" & t)
        Db.Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId, SkillId, HitsCount) VALUES (@p0, @p1, @p2, 3)", NewId(), c, skid)
        Db.Exec("INSERT INTO SkillInstances (SkillInstId, ObjectId, SkillId, HitsCount) VALUES (@p0, @p1, @p2, 3)", NewId(), c, pskid)
        Db.Exec("INSERT INTO Segments (SegmentId, Segment) VALUES (@p0, @p1)", segid, "Sg" & t)
        Db.Exec("INSERT INTO SgmtInstances (SgmtInstId, ObjectId, SegmentId) VALUES (@p0, @p1, @p2)", NewId(), c, segid)
        Db.Exec("INSERT INTO HotLists (HotListId, ObjectId, Type, Username) VALUES (@p0, @p1, 0, 's7user')", NewId(), c)
        Db.Exec("INSERT INTO Certifications (CertificationId, ContactId, CertificateId) VALUES (@p0, @p1, @p2)", NewId(), c, certid)
        Db.Exec("INSERT INTO Status (StatusId, StatusValue) VALUES (@p0, @p1)", stid, "La" & t)
        Db.Exec("INSERT INTO Attachments (AttachmentId, Id, AttachmentType, Ref) VALUES (@p0, @p1, 42, @p2)", NewId(), c, stid)
        ' The candidate is marked Available only on one day. TempAvailability on that day finds
        ' the candidate, and TempsUnknown finds it only on a day with no entry.
        Db.Exec("INSERT INTO Availability (AvailabilityId, Designator, OperativeId, StartDate, EndDate) VALUES (@p0, 'Available', @p1, '2027-01-04', '2027-01-04 18:00')", NewId(), c)
        Db.Exec("INSERT INTO Employments (EmploymentId, ContactId, Company) VALUES (@p0, @p1, @p2)", NewId(), c, "Em" & t & " Ltd")
        Db.Exec("INSERT INTO Profiles (ProfileId, ReportHeaderText) VALUES (@p0, @p1)", profid, "Pr" & t)
        Db.Exec("INSERT INTO ProfileInstances (ProfileInstanceId, ProfileId, ContactId, HasItem) VALUES (@p0, @p1, @p2, 1)", NewId(), profid, c)
        Db.Exec("INSERT INTO LogItems (LogItemId, ItemId, Type, Subject, LogDate) VALUES (@p0, @p1, 9, @p2, '2026-12-01')", NewId(), c, "Pc" & t)
        Db.Exec("INSERT INTO LogItems (LogItemId, ItemId, Type, Icon, Tag, LogDate) VALUES (@p0, @p1, 1, 14, 5, '2026-12-10 10:00')", NewId(), c)
        Call New RSDatasave1().MenusUpdated()
        ' The folder may not exist yet, and WriteAllText would fail without it.
        Directory.CreateDirectory(RRdata.RSFolder & "CVSummaries\")
        File.WriteAllText(RRdata.RSFolder & "CVSummaries\" & c & ".rtf", "Cv" & t)
        Dim cases = {New Object() {"a", "Properties", "JobTitle", "StartsWith", "W" & t},
                     New Object() {"a", "JobRelated", "NINumber", "Equals", "NI" & t},
                     New Object() {"a", "Properties", "Sector", "Equals", "Sec" & t},
                     New Object() {"a", "KeySkills", "", "", "Sk" & t, 2},
                     New Object() {"a", "PrimarySkills", "", "", "Ps" & t, 2},
                     New Object() {"a", "Segments", "", "", "Sg" & t},
                     New Object() {"a", "HotList", "", "", ""},
                     New Object() {"a", "AllHotLists", "", "", ""},
                     New Object() {"a", "Clearances", "", "Equals", "", 1, certid},
                     New Object() {"a", "Salary", "", "", "25000"},
                     New Object() {"a", "Languages", "", "", "La" & t},
                     New Object() {"a", "TempAvailability", "", "", "2027-01-04"},
                     New Object() {"a", "TempsUnknown", "", "", "2027-01-05"},
                     New Object() {"a", "EmployedAt", "", "", "Em" & t},
                     New Object() {"a", "Compliance", "Pr" & t, "", "1"},
                     New Object() {"a", "PreferredCompany", "", "", "Pc" & t},
                     New Object() {"a", "CVs", "", "", "Cv" & t},
                     New Object() {"a", "CallLogs", "", ">=", "2026-12-09", 5}}
        ' Every case is run as a single-item search named "a". The search types that do not return
        ' the candidate are collected, so a failure names them.
        Dim missed = cases.Where(Function(cs) Ids(DBSearch("a", ItemRows(NewId(), cs)), c).Length <> 1).Select(Function(cs) CStr(cs(1)))
        Assert.Empty(missed)
        ' On a day where availability is recorded, TempsUnknown must leave the candidate out.
        Assert.Empty(Ids(DBSearch("a", ItemRows(NewId(), {"a", "TempsUnknown", "", "", "2027-01-04"})), c))
    End Sub

    <Theory>
    <InlineData("Proximity-D", "GeoPostcodesD", 52.5, 13.4)>
    <InlineData("Proximity-US", "GeoPostcodesUS", 40.0, -100.0)>
    Public Sub ProximityKeepsThoseWithinRadiusWithTheirDistance(type As String, table As String, lat As Double, lng As Double)
        ' The centre is a new postcode row at the given latitude and longitude. Candidates are
        ' placed only by their own coordinates.
        Dim centre = GeoRow(table, "P" & NewId().Substring(2, 8), lat, lng)
        Dim near = Candidate("Driver", Nothing, lat + 0.1, lng), far = Candidate("Driver", Nothing, lat + 0.2, lng)
        ' 10 miles is 16 km; 0.1 degree of latitude is 11 km, 7 miles.
        Dim r = DBSearch("p", ItemRows(NewId(), {"p", type, "", "10", centre}))
        ' far is 0.2 degrees north, about 22 km or 14 miles, so it falls outside the 10-mile
        ' radius.
        Assert.Equal({near}, Ids(r, near, far))
        ' 0.1 degree is about 11.1 km, or 6.9 miles, and CInt rounds that to 7.
        Assert.Equal(7, CInt(r.Rows.Find(near)("Distance")))
    End Sub

    <Fact>
    Public Sub Setting136RunsTheHaversinePathForProximity()
        Dim centre = GeoRow("GeoPostcodesD", "D" & NewId().Substring(2, 8), 52.5, 13.4)
        Dim near = Candidate("Driver", Nothing, 52.55, 13.4), far = Candidate("Driver", Nothing, 52.62, 13.4)
        ' Both candidates get the same postcode, so only their coordinates set them apart.
        Db.Exec("UPDATE Contacts SET Postcode='10115' WHERE ContactId IN (@p0, @p1)", near, far)
        Dim setting = NewId()
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES (@p0, 136)", setting)
        Try
            Call New RSDatasave1().MenusUpdated()
            ' Germany measures in kilometres: 5.6 km inside 10, 13 km outside (the SQL path would take 16).
            Dim r = DBSearch("p", ItemRows(NewId(), {"p", "Proximity-D", "", "10", centre}))
            Assert.Equal({near}, Ids(r, near, far))
            ' 0.05 degree north is about 5.6 km, and CInt rounds that to 6.
            Assert.Equal(6, CInt(r.Rows.Find(near)("Distance")))
        Finally
            Db.Exec("DELETE FROM Settings WHERE SettingsId = @p0", setting)
            Call New RSDatasave1().MenusUpdated()
        End Try
    End Sub

    <Fact>
    Public Sub ProximitySearchMeasuresGridDistanceAndStoresGeocodes()
        Dim pc = Function() "Z" & NewId().Substring(2, 3).ToUpper()
        Dim centre = GeoRow("GeoPostcodes", pc(), 52.0, -1.0, 400000, 300000)
        ' This second postcode sits 3,000 m east and 4,000 m north of the centre, which puts it
        ' 5,000 m away.
        Dim nearPc = GeoRow("GeoPostcodes", pc(), 52.0, -1.0, 403000, 304000)
        Dim unknown = Candidate("Driver"), near = Candidate("Driver"), far = Candidate("Driver")
        ' This postcode has no geo row, so the unknown candidate can never be placed and must not
        ' appear.
        Db.Exec("UPDATE Contacts SET Postcode = @p1 WHERE ContactId = @p0", unknown, "ZZZZ9 9ZZ")
        Db.Exec("UPDATE Contacts SET Postcode = @p1 WHERE ContactId = @p0", near, nearPc & " 1AA")
        Db.Exec("UPDATE Contacts SET GridEast = 406000, GridNorth = 308000 WHERE ContactId = @p0", far)
        ' The lookup is given a full postcode but matches the centre row, which is stored under
        ' the first part alone.
        Dim geo = Remote(Of WDS1)().GetGeoCodes(centre & " 2BB")
        Assert.Equal({400000, 300000}, {geo("XCoord"), geo("YCoord")})
        ' 5 miles is 8,000 m of grid: near is 5,000 m (3 miles) away, far 10,000 m.
        Dim r = Remote(Of WDS1)().ProximitySearch(New Hashtable From {{"Database", 0}, {"Radius", 5}, {"Table", "Candidates"}, {"CentreCode", centre & " 2BB"}, {"Operator", "<="}})
        Assert.Equal({near}, Ids(r, unknown, near, far))
        ' 5,000 m is about 3.1 miles, and CInt gives 3.
        Assert.Equal(3, CInt(r.Rows.Find(near)("Distance")))
        ' The search writes the grid easting it found from near's postcode back into the contact,
        ' which is how it stores geocodes.
        Assert.Equal(403000, CInt(Db.Scalar("SELECT GridEast FROM Contacts WHERE ContactId = @p0", near)))
        ' With team rules on, a company search takes only the team's companies.
        Dim company = NewId(), setting = NewId()
        ' The company lies at near's grid point and its AccessList carries the team code used in
        ' the search.
        Db.Exec("INSERT INTO Companies (CompanyId, CompanyName, GridEast, GridNorth, AccessList) VALUES (@p0, 'Team Ltd', 403000, 304000, 'T7')", company)
        Db.Exec("INSERT INTO Settings (SettingsId, Id) VALUES (@p0, 105)", setting)
        Try
            Call New RSDatasave1().MenusUpdated()
            r = Remote(Of WDS1)().ProximitySearch(New Hashtable From {{"Database", 0}, {"Radius", 5}, {"Table", "Companies"}, {"CentreCode", centre & " 2BB"}, {"Operator", "<="}, {"TeamCode", "T7"}})
            ' With setting 105 present and TeamCode T7 passed, the company is found. Finally
            ' removes the setting and refreshes the cache.
            Assert.Equal({company}, Ids(r, company))
        Finally
            Db.Exec("DELETE FROM Settings WHERE SettingsId = @p0", setting)
            Call New RSDatasave1().MenusUpdated()
        End Try
    End Sub

    <Fact>
    Public Sub SetGeodataFillsLatitudeAndLongitudeFromThePostcodeTables()
        Dim uk = GeoRow("GeoPostcodes", "Y" & NewId().Substring(2, 3).ToUpper(), 51.5, -0.1)
        Dim de = GeoRow("GeoPostcodesD", "9" & NewId().Substring(2, 4), 48.1, 11.6)
        Dim contact = Candidate("Driver"), unknown = Candidate("Driver"), company = NewId()
        Db.Exec("UPDATE Contacts SET Postcode = @p1 WHERE ContactId = @p0", contact, uk & " 1CD")
        Db.Exec("UPDATE Contacts SET Postcode = 'QQQQ 1ZZ' WHERE ContactId = @p0", unknown)
        Db.Exec("INSERT INTO Companies (CompanyId, CompanyName, Postcode, Country) VALUES (@p0, 'GmbH', @p1, 'Germany')", company, de)
        ' SetLatLong is built directly on the connection string rather than reached over the
        ' remoting channel.
        Dim geoData As New SetLatLong(RRdata.ConnectString)
        geoData.SetGeodata()
        ' Null coordinates are read as 0.0 so the unknown contact can be compared as a plain pair.
        Dim latLong = Function(sql As String, id As String) Db.Table(sql, id).Rows(0).ItemArray.Select(Function(v) If(IsDBNull(v), 0.0, CDbl(v))).ToArray()
        Assert.Equal({51.5, -0.1}, latLong("SELECT Latitude, Longitude FROM Contacts WHERE ContactId = @p0", contact))
        ' The German company is matched through its Country and the German postcode table.
        Assert.Equal({48.1, 11.6}, latLong("SELECT Latitude, Longitude FROM Companies WHERE CompanyId = @p0", company))
        Assert.Equal({0.0, 0.0}, latLong("SELECT Latitude, Longitude FROM Contacts WHERE ContactId = @p0", unknown))
    End Sub

    ''' <summary>
    ''' Three candidates' CV summaries, each an AttachmentType 4 row: a's file (named by its id) names the word twice,
    ''' b's (named otherwise) once, c's not at all.
    ''' </summary>
    Friend Shared Function CVSummaries(word As String) As String()
        Dim folder = RRdata.RSFolder & "CVSummaries\"
        Directory.CreateDirectory(folder)
        Dim c = {Candidate("Welder"), Candidate("Welder"), Candidate("Welder")}
        Dim files = {c(0) & ".rtf", "cv-" & c(1) & ".txt", c(2) & ".rtf"}
        ' a's text holds the word once as written and once in lower case. b's holds it once, and
        ' c's not at all.
        Dim texts = {"{\rtf1 " & word & " and " & word.ToLower() & " again}", "One " & word & ".", "{\rtf1 Forklift and crane}"}
        For i = 0 To 2
            File.WriteAllText(folder & files(i), texts(i))
            ' The Attachments row ties each file to its candidate by Filename, which is how b's
            ' differently named file is still found.
            Db.Exec("INSERT INTO Attachments (AttachmentId, Id, Type, AttachmentType, Filename) VALUES (@p0, @p1, 2, 4, @p2)", NewId(), c(i), files(i))
        Next
        Return c
    End Function

    <Fact>
    Public Sub CVSearchContactsReturnsTheContactsWhoseCVsMatchWithTheirHits()
        Dim word = "Weld" & NewId()
        Dim c = CVSummaries(word)
        ' The first term is the quoted word, the second one that never occurs. OR lets the first
        ' term alone decide the match.
        Dim r = Remote(Of WDS1)().CVSearchContacts("CVSummaries", """" & word & """ OR Missing" & word)
        Assert.Equal({c(0), c(1)}, Ids(r, c))
        ' a's two hits count the lower-case occurrence too, so matching ignores case.
        Assert.Equal({2, 1}, {CInt(r.Rows.Find(c(0))("HitCount")), CInt(r.Rows.Find(c(1))("HitCount"))})
    End Sub

    <Fact>
    Public Sub AddCandidateSkillsGivesTheSkillToTheCandidatesWhoseCVsNameIt()
        Dim word = "Weld" & NewId()
        Dim c = CVSummaries(word)
        Dim skill = NewId()
        Db.Exec("INSERT INTO Skills (SkillId, Skill, SkillType) VALUES (@p0, @p1, 0)", skill, word)
        ' The new skill must be in the refreshed cache before AddCandidateSkills looks it up by
        ' name.
        Remote(Of RSDatasave1)().MenusUpdated()
        Assert.Equal(1, Remote(Of RSDatasave1)().AddCandidateSkills("", New ArrayList From {word}))
        Dim hits = Function(id As String) Db.Scalar("SELECT HitsCount FROM SkillInstances WHERE ObjectId = @p0 AND SkillId = @p1", id, skill)
        ' The hit counts follow the CV texts: 2 for a and 1 for b.
        Assert.Equal({2, 1}, {CInt(hits(c(0))), CInt(hits(c(1)))})
        ' c's CV never names the word, so no SkillInstances row exists and the scalar comes back
        ' empty.
        Assert.Null(hits(c(2)))
        ' Giving a skill also sets the contact's HasSkills flag.
        Assert.True(CBool(Db.Scalar("SELECT HasSkills FROM Contacts WHERE ContactId = @p0", c(0))))
    End Sub
End Class
