' Builds SQL Server queries for one kind of search criterion at a time, runs them, and keeps the
' rows in dtResults. MergeOR, MergeAND and MergeNOT fold another result table into dtResults as a
' union, an intersection or a difference, matching rows on the first column. Search walks
' SearchItems and hands each matching item to a handler chosen by SearchType. The handler joins
' one of the string-array templates, appends one condition and, when it applies, the AccessList
' team filter, then runs the text through SQLQuery. Each handler replaces dtResults, and most then
' reset Distance, HitCount, Score and SkillsHitCount, so only the merges and the proximity and
' key-skill handlers give those columns values. Errors are written to EventLog1 rather than
' thrown, so after a failure dtResults may be unchanged, empty, or Nothing when SQLQuery finds no
' table of that name in dsDatabase.
Imports System.Globalization
Imports System.Text

''' <summary>
''' Holds the last handler's rows in dtResults. The caller must read DataTable, or merge another
''' table into it, before the next handler overwrites it.
''' </summary>
Public Class SQLSearch

    ''' <summary>
    ''' Supplies the SearchId that filters SearchItems, SearchFor, which picks templates and
    ''' Descriptor values in every handler, and TeamCode for the AccessList filter.
    ''' </summary>
    Dim searchObj As Search
    Dim dtResults As DataTable
    ''' <summary>
    ''' Names both the dsDatabase table whose schema SQLQuery clones and the SQL table that the
    ''' proximity queries read. It stays "Contacts" unless the search's SearchTable is Companies or
    ''' Vacancies.
    ''' </summary>
    Dim tableName As String = "Contacts"
    ''' <summary>
    ''' Copied from the search's Originator. HotList compares HotLists.Username with it.
    ''' </summary>
    Dim userName As String
    Dim SearchItems As SearchItemCollection
    ''' <summary>
    ''' Answers UK proximity searches and CV searches, which return finished tables instead of SQL
    ''' run here.
    ''' </summary>
    Dim remoteObj As WDS1
    Dim thisSearch As String = ""

    ''' <summary>
    ''' Each template is joined in order and ends with "AND " or "WHERE ", so a handler must append
    ''' exactly one condition after it. Descriptor 0, 1 and 2 are the values the handlers pair with
    ''' Contacts, Clients and Candidates searches.
    ''' </summary>
    Dim sqlContacts() As String = {"SELECT DISTINCT  Contacts.* FROM Contacts ", Environment.NewLine, "WHERE (Descriptor= 0) AND "}

    ''' <summary>
    ''' Placed candidates are excluded through "(Candidates.Placed = 0) AND". When IncludePlaced is
    ''' set, handlers delete that exact text, trailing AND included, so its spacing must stay as
    ''' written for the replacement to match.
    ''' </summary>
    Dim sqlCandidates() As String = {"SELECT DISTINCT  Contacts.* FROM Candidates INNER JOIN ", _
        Environment.NewLine, "Contacts ON Candidates.ContactId = Contacts.ContactId", Environment.NewLine, _
        "WHERE (Contacts.Descriptor = 2) AND (Candidates.Placed = 0) AND "}

    Dim sqlClients() As String = {"SELECT DISTINCT  Contacts.* FROM Contacts ", Environment.NewLine, "WHERE (Descriptor= 1) AND "}

    Dim sqlCompanies() As String = {"SELECT DISTINCT Companies.* FROM Companies ", Environment.NewLine, "WHERE "}
    ''' <summary>
    ''' Vacancy templates filter on (Status=0). Handlers with IncludeClosedVacancies replace every
    ''' "=0" with "=1", which turns this into (Status=1) and leaves "Placed = 0" alone because of
    ''' its spaces.
    ''' </summary>
    Dim sqlVacancies() As String = {"SELECT DISTINCT Vacancies.* FROM Vacancies ", Environment.NewLine, "WHERE (Status=0) AND "}

    'skills
    Dim CandSkills() As String = {"SELECT DISTINCT Contacts.*, SkillInstances.HitsCount ", Environment.NewLine, _
                      "FROM Candidates INNER JOIN ", Environment.NewLine, _
                      "Contacts ON Candidates.ContactId = Contacts.ContactId INNER JOIN ", Environment.NewLine, _
                      "SkillInstances ON Contacts.ContactId = SkillInstances.ObjectId", Environment.NewLine, _
                      "WHERE (Contacts.Descriptor=2) AND (Candidates.Placed = 0) AND "}

    ''' <summary>
    ''' The non-Orig skill templates join SkillInstances only, so the condition KeySkills appends
    ''' filters by a SkillId resolved locally. SkillInstances.HitsCount comes back as an extra
    ''' column beyond the cloned schema.
    ''' </summary>
    Dim ClientSkills() As String = {"SELECT Distinct Contacts.*, SkillInstances.HitsCount FROM Contacts INNER JOIN", Environment.NewLine, _
                     "SkillInstances ON Contacts.ContactId = SkillInstances.ObjectId", Environment.NewLine, _
                     "Where Descriptor=1 AND"}

    Dim CompanySkills() As String = {"SELECT DISTINCT Companies.*, SkillInstances.HitsCount ", Environment.NewLine, _
                      "FROM Companies INNER JOIN", Environment.NewLine, _
                      "SkillInstances ON Companies.CompanyId = SkillInstances.ObjectId", Environment.NewLine, _
                      "WHERE "}

    Dim VacancySkills() As String = {"SELECT DISTINCT Vacancies.*, SkillInstances.HitsCount ", Environment.NewLine, _
                     "FROM Vacancies INNER JOIN", Environment.NewLine, _
                     "SkillInstances ON Vacancies.JobNumber = SkillInstances.ObjectId", Environment.NewLine, _
                     "WHERE (Status=0) AND "}


    ''' <summary>
    ''' The Orig templates also join Skills, so the appended condition can match Skills.Skill by
    ''' name together with Skills.SkillType. They are used when GetSkillSearchSetting returns True.
    ''' </summary>
    Dim CandSkillsOrig() As String = {"SELECT DISTINCT  Contacts.*, SkillInstances.HitsCount ", Environment.NewLine, _
        "FROM SkillInstances INNER JOIN ", Environment.NewLine, _
        "Skills ON SkillInstances.SkillId = Skills.SkillId INNER JOIN ", Environment.NewLine, _
        "Candidates ON SkillInstances.ObjectId = Candidates.ContactId INNER JOIN ", Environment.NewLine, _
        "Contacts ON Contacts.ContactId = Candidates.ContactId", Environment.NewLine, _
        "WHERE (Contacts.Descriptor = 2) AND (SkillType <2) AND (Candidates.Placed = 0) AND "}

    Dim ClientSkillsOrig() As String = {"SELECT DISTINCT  Contacts.*, SkillInstances.HitsCount ", Environment.NewLine, _
        "FROM SkillInstances INNER JOIN", Environment.NewLine, _
        "Skills ON SkillInstances.SkillId = Skills.SkillId INNER JOIN", Environment.NewLine, _
        "Contacts ON SkillInstances.ObjectId = Contacts.ContactId", Environment.NewLine, _
        "Where (SkillType <2) AND (Contacts.Descriptor =1) AND "}


    Dim CompanySkillsOrig() As String = {"SELECT DISTINCT Companies.*, SkillInstances.HitsCount ", Environment.NewLine, _
        "FROM SkillInstances INNER JOIN", Environment.NewLine, _
        "Skills ON SkillInstances.SkillId = Skills.SkillId INNER JOIN", Environment.NewLine, _
        "Companies ON SkillInstances.ObjectId = Companies.CompanyId", Environment.NewLine, _
        "WHERE "}

    Dim VacancySkillsOrig() As String = {"SELECT DISTINCT Vacancies.*, SkillInstances.HitsCount ", Environment.NewLine, _
        "FROM SkillInstances INNER JOIN", Environment.NewLine, _
        "Skills ON SkillInstances.SkillId = Skills.SkillId INNER JOIN", Environment.NewLine, _
        "Vacancies ON SkillInstances.ObjectId = Vacancies.JobNumber", Environment.NewLine, _
        "WHERE (Status=0) AND "}


    ''' <summary>
    ''' The segment templates join SgmtInstances to Segments and to the owning table. Segments
    ''' appends an exact match on Segments.Segment.
    ''' </summary>
    Dim CandSegments() As String = {"SELECT DISTINCT  Contacts.* ", Environment.NewLine, "FROM SgmtInstances INNER JOIN ", _
        Environment.NewLine, "Segments ON SgmtInstances.SegmentId = Segments.SegmentId INNER JOIN ", Environment.NewLine, "Candidates ON SgmtInstances.ObjectId = Candidates.ContactId INNER JOIN ", _
        Environment.NewLine, "Contacts ON Contacts.ContactId = Candidates.ContactId", Environment.NewLine, _
        "WHERE (Contacts.Descriptor = 2) AND (Candidates.Placed = 0) AND "}
    Dim ClientSegments() As String = {"SELECT DISTINCT  Contacts.* ", Environment.NewLine, "FROM SgmtInstances INNER JOIN", _
        Environment.NewLine, "Segments ON SgmtInstances.SegmentId = Segments.SegmentId INNER JOIN", Environment.NewLine, "Contacts ON SgmtInstances.ObjectId = Contacts.ContactId", _
                                       Environment.NewLine, _
                                       "Where (Contacts.Descriptor = 1) AND "}

    Dim CompanySegments() As String = {"SELECT DISTINCT Companies.* ", Environment.NewLine, _
                     "FROM SgmtInstances INNER JOIN", Environment.NewLine, _
                     "Segments ON SgmtInstances.SegmentId = Segments.SegmentId INNER JOIN", Environment.NewLine, _
                     "Companies ON SgmtInstances.ObjectId = Companies.CompanyId", Environment.NewLine, _
                     "WHERE "}

    Dim VacancySegments() As String = {"SELECT DISTINCT Vacancies.*", Environment.NewLine, "FROM SgmtInstances INNER JOIN", Environment.NewLine, _
        "Segments ON SgmtInstances.SegmentId = Segments.SegmentId INNER JOIN", Environment.NewLine, _
        "Vacancies ON SgmtInstances.ObjectId = Vacancies.JobNumber", Environment.NewLine, "WHERE (Status=0) AND "}

    'clearances

    Dim ClearancesSQL() As String = {"SELECT DISTINCT  Contacts.* ", _
        Environment.NewLine, _
        "From Contacts INNER JOIN  Candidates ON Contacts.ContactId = Candidates.ContactId INNER JOIN", _
        Environment.NewLine, _
        "Certifications ON Contacts.ContactId = Certifications.ContactId", Environment.NewLine, _
        "WHERE (Contacts.Descriptor < 3) AND (Candidates.Placed = 0) AND "}

    'hotlist

    Dim ClientHotList() As String = {"SELECT DISTINCT  Contacts.* ", Environment.NewLine, _
                                     "FROM Contacts INNER JOIN HotLists ON Contacts.ContactId = HotLists.ObjectId", _
                                     Environment.NewLine, " Where (Contacts.Descriptor =1) AND (HotLists.Type=0) AND (HotLists.Username = "}
    ''' <summary>
    ''' The hot list templates end inside an open "(HotLists.Username = " group. HotList closes that
    ''' group after the quoted user name, while AllHotLists deletes the fragment together with its
    ''' opening parenthesis.
    ''' </summary>
    Dim CompanyHotList() As String = {"SELECT DISTINCT Companies.* ", Environment.NewLine, _
                                      "FROM Companies INNER JOIN HotLists ON Companies.CompanyId = HotLists.ObjectId", _
                                      Environment.NewLine, "Where (HotLists.Type=1) AND (HotLists.Username = "}
    ''' <summary>
    ''' Candidate hot lists use HotLists.Type=0, as clients do, and are told apart by Descriptor = 2
    ''' and the join to Candidates.
    ''' </summary>
    Dim CandidateHotList() As String = {"SELECT DISTINCT  Contacts.* ", Environment.NewLine, _
                                        "FROM Contacts INNER JOIN HotLists ON Contacts.ContactId = HotLists.ObjectId INNER JOIN Candidates ON Contacts.ContactId = Candidates.ContactId", _
                                        " Where (Contacts.Descriptor = 2) AND (Candidates.Placed = 0) AND (Contacts.Descriptor = 2) AND (HotLists.Type=0) AND (HotLists.Username = "}


    'langs

    Dim sqlLangs() As String = {"SELECT DISTINCT  Contacts.* From Contacts Inner Join ", _
                                "Attachments ON Contacts.ContactId = Attachments.Id INNER JOIN ", _
                                "Status ON Attachments.Ref = Status.StatusId ", _
                                "WHERE (Attachments.AttachmentType = 42) AND (Descriptor = {0}) AND (Status.StatusValue = '{1}')"}

    'sectors

    Dim sqlClientsSector() As String = {"SELECT Distinct Contacts.* ", _
                                        "FROM SectorInstances INNER JOIN ", _
                                        " Sectors ON SectorInstances.SectorId = Sectors.SectorId INNER JOIN ", _
                                        "Contacts ON SectorInstances.ObjectId = Contacts.ContactId ", _
                                        "Where Contacts.Descriptor = 1 AND Sectors.Sector Like N'{0}' Union ", _
                                        "Select Distinct Contacts.* ", _
                                        "From Contacts Where Contacts.Descriptor=1 AND Contacts.Sector Like N'{0}'"}

    ''' <summary>
    ''' The sector templates are String.Format patterns whose two {0} slots take the same LIKE
    ''' pattern. The UNION adds rows whose own Sector text matches to rows linked through
    ''' SectorInstances.
    ''' </summary>
    Dim sqlCompaniesSector() As String = {"SELECT Distinct Companies.* ", _
                                          "FROM SectorInstances INNER JOIN ", _
                                          " Sectors ON SectorInstances.SectorId = Sectors.SectorId INNER JOIN ", _
                                          "Companies ON SectorInstances.ObjectId = Companies.CompanyId ", _
                                          "Where Sectors.Sector Like N'{0}' Union ", _
                                          "Select Distinct Companies.* ", _
                                          "From Companies Where Companies.Sector Like N'{0}'"}

    ''' <summary>
    ''' The Candidates join is nested inside the Contacts join, so the ON clause tying Contacts to
    ''' SectorInstances comes after it.
    ''' </summary>
    Dim sqlCandidatesSector() As String = {"SELECT Distinct Contacts.* FROM Sectors INNER JOIN ", _
                                           " SectorInstances ON Sectors.SectorId = SectorInstances.SectorId INNER JOIN ", _
                                           "Contacts INNER JOIN ", _
                                           " Candidates ON Contacts.ContactId = Candidates.ContactId ON SectorInstances.ObjectId = Contacts.ContactId ", _
                                           "Where (Contacts.Descriptor=2) AND (Candidates.Placed = 0) AND (Sectors.Sector Like N'{0}') Union Select Distinct Contacts.* ", _
                                           "From Contacts Where Contacts.Descriptor=2 AND Contacts.Sector Like N'{0}'"}

    ''' <summary>
    ''' {0} is a Descriptor value. {1} is the date text, compared for equality with
    ''' Availability.StartDate, and only designators starting with "Available" count.
    ''' </summary>
    Dim sqlTempAvail As String = "Select Distinct Contacts.* FROM Contacts INNER JOIN " & _
                                 " Availability ON Contacts.ContactId = Availability.OperativeId " & _
                                 "WHERE (Descriptor={0}) AND (Availability.Designator Like 'Available%') AND (Availability.StartDate = '{1}')"
    ''' <summary>
    ''' {0} is a date. The query keeps Descriptor 2 contacts that have no Availability row whose
    ''' StartDate equals that date.
    ''' </summary>
    Dim sqlTempsUnknown As String = "Select Distinct * From Contacts Where Contacts.Descriptor=2 AND" & _
            " Not Exists(SELECT OperativeId FROM Availability Where (Availability.OperativeId = Contacts.ContactId) AND" & _
                                        " Availability.StartDate = '{0}')"

    ''' <summary>
    ''' The StartDate bound is '{0} 23:59:59', so any booking that starts during the day counts, and
    ''' EndDate &gt;= '{0}' keeps bookings that end that day. Contacts with such a booking are
    ''' excluded.
    ''' </summary>
    Dim sqlNotBooked As String = "Select Distinct * from Contacts where Descriptor=2 AND" & _
                                      " Not Exists(SELECT * FROM Availability where (Availability.OperativeId=contacts.ContactId)" & _
                                        " AND Contacts.Descriptor=2 AND Availability.StartDate <= '{0} 23:59:59' AND Availability.EndDate >= '{0}')"


    ''' <summary>
    ''' {0} is a prefix matched against Employments.Company, for Descriptor 2 contacts only.
    ''' </summary>
    Dim sqlEmployedAt As String = "Select Distinct Contacts.* FROM Employments INNER JOIN Contacts ON" & _
                            " Employments.ContactId = Contacts.ContactId WHERE Contacts.Descriptor=2 AND (Employments.Company LIKE N'{0}%')"

    ''' <summary>
    ''' {0} is the profile's ReportHeaderText, matched exactly. {1} is an integer compared with
    ''' HasItem.
    ''' </summary>
    Dim sqlCompliance As String = "Select Distinct Contacts.* FROM Contacts INNER JOIN " & _
                                    " ProfileInstances ON Contacts.ContactId = ProfileInstances.ContactId INNER JOIN Profiles ON ProfileInstances.ProfileId = Profiles.ProfileId" & _
                                        " Where Profiles.ReportHeaderText='{0}' AND Contacts.Descriptor=2 AND HasItem={1}"

    ''' <summary>
    ''' {0} is a prefix of LogItems.Subject, applied to log items with Type=9 that belong to
    ''' Descriptor 2 contacts.
    ''' </summary>
    Dim sqlPreferred As String = "SELECT Distinct Contacts.* FROM Contacts INNER JOIN LogItems ON Contacts.ContactId = LogItems.ItemId" & _
                                    " Where Descriptor=2 AND LogItems.Type=9 AND LogItems.Subject Like N'{0}%'"

    ''' <summary>
    ''' The placeholders are {0} date, {1} Tag value, {2} comparison operator and {3} Descriptor.
    ''' CallLogs checks {2} against a fixed list before formatting.
    ''' </summary>
    Dim sqlcallLogs As String = "Select Distinct Contacts.* From Contacts" & _
        " INNER JOIN LogItems ON Contacts.ContactId = LogItems.ItemId WHERE (LogItems.Icon = 14) AND (LogItems.LogDate {2} '{0}')" & _
            " AND (LogItems.Tag = {1}) AND Descriptor={3}"


    ''' <summary>
    ''' Only Companies and Vacancies change tableName. Any other SearchTable leaves it at Contacts,
    ''' so SQLQuery clones the Contacts schema.
    ''' </summary>
    Public Sub New(rmObj As WDS1, ByRef sch As Search, ByRef items As SearchItemCollection)
        searchObj = sch
        SearchItems = items
        userName = sch.Originator
        remoteObj = rmObj
        If sch.SearchTable = "Companies" Or sch.SearchTable = "Vacancies" Then
            tableName = sch.SearchTable
        End If
    End Sub

    ''' <summary>
    ''' Runs every item in SearchItems whose Name equals item, ignoring case, and whose SearchId is
    ''' this search's. Each handler replaces dtResults, so when several items match, only the last
    ''' one's rows remain. Exceptions raised outside a handler's own Try, such as from
    ''' GetSkillSearchSetting, are logged here, and the remaining items are then skipped.
    ''' </summary>
    Public Sub Search(ByRef stk As Stack, item As String)
        Try
            Dim sItem As SearchItem2

            For Each sItem In SearchItems
                If sItem.Name.ToUpper = item.ToUpper And sItem.SearchId = searchObj.SearchId Then
                    Select Case sItem.SearchType
                        Case "Properties"
                            ' For vacancies, a Properties item always runs as a column comparison,
                            ' even when its field is sector. For other searches, a sector field
                            ' goes through the UNION of sector text and SectorInstances.
                            If searchObj.SearchFor = "Vacancies" Then
                                Properties(sItem)
                            Else
                                If sItem.SearchField.ToLower.Equals("sector") Then
                                    SectorSearch(sItem)
                                Else
                                    Properties(sItem)
                                End If
                            End If
                        ' JobRelated uses the same builder. Properties switches the column prefix
                        ' to Candidates for these items on candidate searches.
                        Case "JobRelated"
                            Properties(sItem)
                        Case "KeySkills"
                            KeySkills(sItem)
                        Case "PrimarySkills"
                            PrimarySkills(sItem)
                        ' All four proximity types share one handler, which branches again on
                        ' SearchType.
                        Case "Proximity", "Proximity-UK", "Proximity-D", "Proximity-US"
                            Proximity(sItem)
                        Case "Clearances"
                            Clearances(sItem)
                        Case "Salary"
                            Salary(sItem)
                        Case "Segments"
                            Segments(sItem)
                        Case "HotList"
                            HotList(sItem)
                        Case "AllHotLists"
                            AllHotLists(sItem)
                        Case "CVs"
                            CVSearch(sItem)
                        Case "Languages"
                            Languages(sItem)
                        Case "TempAvailability"
                            TempAvailability(sItem)
                        Case "TempsUnknown"
                            UnknownTemps(sItem)
                        Case "EmployedAt"
                            Employment(sItem)
                        Case "Compliance"
                            Compliance(sItem)
                        Case "PreferredCompany"
                            PreferredCo(sItem)
                        Case "CallLogs"
                            CallLogs(sItem)
                        ' An unknown type is logged and skipped, and the loop goes on to the
                        ' remaining items.
                        Case Else
                            EventLog1.WriteEntry("SQLSearch invalid item " & sItem.SearchType)


                    End Select
                End If
            Next
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Merges dt into dtResults as a union, matching rows on the first column through Rows.Find, so
    ''' dtResults needs a primary key on that column. New keys are imported whole. For a key already
    ''' present, the larger SkillsHitCount, HitCount and Distance win: a Distance of 4 already held
    ''' and 9 incoming leaves 9. Null values count as 0, and an empty or Nothing dt leaves dtResults
    ''' unchanged.
    ''' </summary>
    Public Sub MergeOR(ByRef dt As DataTable)
        Dim newDR As DataRow
        Dim resultsDR As DataRow

        Try
            If dt Is Nothing Then
                Exit Sub
            End If
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' BeginLoadData suspends notifications, index upkeep and constraints while rows are
            ' imported, and EndLoadData restores them.
            dtResults.BeginLoadData()
            For Each newDR In dt.Rows
                resultsDR = dtResults.Rows.Find(newDR.Item(0))
                If resultsDR Is Nothing Then
                    dtResults.ImportRow(newDR)
                Else
                    ' Only dtResults is checked for SkillsHitCount, so dt must carry that column
                    ' whenever dtResults does.
                    If dtResults.Columns.Contains("SkillsHitCount") Then
                        If newDR.IsNull("SkillsHitCount") Then newDR.Item("SkillsHitCount") = 0
                        If resultsDR.IsNull("SkillsHitCount") Then resultsDR.Item("SkillsHitCount") = 0
                        If CInt(newDR.Item("SkillsHitCount")) > CInt(resultsDR.Item("SkillsHitCount")) Then
                            resultsDR.Item("SkillsHitCount") = CInt(newDR.Item("SkillsHitCount"))
                        End If
                    End If
                    ' Distance is read without a column check, so both tables must have it.
                    If newDR.IsNull("Distance") Then newDR.Item("Distance") = 0
                    If resultsDR.IsNull("Distance") Then resultsDR.Item("Distance") = 0
                    If dtResults.Columns.Contains("HitCount") And _
                        dt.Columns.Contains("HitCount") Then
                        If newDR.IsNull("HitCount") Then newDR.Item("HitCount") = 0
                        If resultsDR.IsNull("HitCount") Then resultsDR.Item("HitCount") = 0
                        If CInt(newDR.Item("HitCount")) > CInt(resultsDR.Item("HitCount")) Then
                            resultsDR.Item("HitCount") = newDR.Item("HitCount")
                        End If
                    End If

                    ' Distance is compared as an integer, so a fractional value is rounded by CInt
                    ' before the comparison.
                    If CInt(newDR.Item("Distance")) > CInt(resultsDR.Item("Distance")) Then
                        resultsDR.Item("Distance") = newDR.Item("Distance")
                    End If
                    resultsDR.EndEdit()
                End If
            Next
            dtResults.EndLoadData()
        Catch ex As Exception
            EventLog1.WriteEntry("MergeOR " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only the dtResults rows whose first-column key is found in dt, and adds dt's rank
    ''' values into them. Distance is summed (3 and 5 give 8), HitCount only on candidate searches,
    ''' and SkillsHitCount when dtResults has that column. Nothing, or an empty table on either
    ''' side, clears dtResults completely.
    ''' </summary>
    Public Sub MergeAND(ByRef dt As DataTable)
        Dim DR As DataRow
        Dim resultsDR As DataRow

        Try
            If dt Is Nothing Then
                dtResults.Clear()
                Exit Sub
            End If
            If dt.Rows.Count = 0 Or dtResults.Rows.Count = 0 Then
                dtResults.Clear()
                Exit Sub
            End If
            ' Rows to drop are collected first, because removing from dtResults.Rows inside its
            ' own For Each would break the enumeration.
            Dim deleteRows As New ArrayList
            For Each resultsDR In dtResults.Rows
                ' dt.Rows.Find needs a primary key on dt as well, which the clone made by SQLQuery
                ' carries over from dsDatabase's table.
                DR = dt.Rows.Find(resultsDR(0))
                If DR Is Nothing Then
                    deleteRows.Add(resultsDR)
                    Continue For
                End If
                If DR.IsNull("Distance") Then DR("Distance") = 0
                If resultsDR.IsNull("Distance") Then resultsDR("Distance") = 0
                resultsDR("Distance") += DR("Distance")

                ' Only candidate searches sum HitCount. For other searches the existing HitCount
                ' is left as is, and dt need not have the column.
                If searchObj.SearchFor = "Candidates" Then
                    If DR.IsNull("HitCount") Then DR("HitCount") = 0
                    If resultsDR.IsNull("HitCount") Then resultsDR("HitCount") = 0
                    resultsDR("HitCount") += DR("HitCount")
                End If
                If dtResults.Columns.Contains("SkillsHitCount") Then
                    If DR.IsNull("SkillsHitCount") Then DR("SkillsHitCount") = 0
                    If resultsDR.IsNull("SkillsHitCount") Then resultsDR("SkillsHitCount") = 0
                    resultsDR("SkillsHitCount") += CInt(DR("SkillsHitCount"))
                End If
                resultsDR.EndEdit()
            Next
            If deleteRows.Count > 0 Then
                dtResults.BeginLoadData()
                For Each resultsDR In deleteRows
                    dtResults.Rows.Remove(resultsDR)
                Next
                dtResults.EndLoadData()
            End If
        Catch ex As Exception
            EventLog1.WriteEntry("MergeAND " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every dtResults row whose key appears in dt. The loop enumerates dt, so removing
    ''' from dtResults inside it is allowed. A Nothing or empty table on either side changes
    ''' nothing.
    ''' </summary>
    Public Sub MergeNOT(ByRef dt As DataTable)
        Dim DR As DataRow
        Dim resultsDR As DataRow
        Try
            If dt Is Nothing Then Exit Sub
            If dtResults.Rows.Count = 0 Or dt.Rows.Count = 0 Then Exit Sub
            dtResults.BeginLoadData()
            For Each DR In dt.Rows
                resultsDR = dtResults.Rows.Find(DR(0))
                If Not resultsDR Is Nothing Then
                    dtResults.Rows.Remove(resultsDR)
                End If
            Next
            dtResults.EndLoadData()
        Catch ex As Exception
            EventLog1.WriteEntry("MergeNOT " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the live table, not a copy. It is Nothing until a handler assigns it, and later
    ''' handlers may replace it with a different object.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return dtResults
        End Get
    End Property

    ''' <summary>
    ''' Doubles each single quote so the value fits inside a '...' literal, turning it's into it''s.
    ''' Nothing passes through unchanged. Callers add the surrounding quotes, any N prefix and any %
    ''' wildcards themselves.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Parses with the invariant culture and writes the decimal back out, so only a number reaches
    ''' the SQL text. "12.50" stays "12.50" and "1e3" becomes "1000". Non-numeric text, or a comma
    ''' used as the decimal separator, throws FormatException, which the calling handler logs.
    ''' </summary>
    Private Shared Function SqlNumber(value As String) As String
        Return Decimal.Parse(value, NumberStyles.Float, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Wraps each dot-separated part in brackets and doubles any ] inside a part, as bracket
    ''' quoting requires, so "a.b" becomes "[a].[b]".
    ''' </summary>
    Private Shared Function SqlName(name As String) As String
        Dim parts() As String = name.Split("."c)
        For i As Integer = 0 To parts.Length - 1
            parts(i) = "[" & parts(i).Replace("]", "]]") & "]"
        Next
        Return String.Join(".", parts)
    End Function

    ''' <summary>
    ''' Finds rows on the current user's hot list for the searched kind. The text ends with the
    ''' quoted user name and the closing parenthesis, followed by the team filter when it applies. A
    ''' SearchFor other than Clients, Candidates or Companies leaves parts Nothing, so the loop
    ''' throws and the error is logged.
    ''' </summary>
    Private Sub HotList(item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = ClientHotList
                Case "Candidates"
                    parts = CandidateHotList
                Case "Companies"
                    parts = CompanyHotList
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            ' Removing the fragment with its trailing AND keeps the WHERE clause well formed.
            ' Client and company templates lack the fragment, so the replacement does nothing to
            ' them.
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            sql.Append("N'" & SqlText(userName) & "'")
            ' The team filter shares the Username group's closing parenthesis: its leading ")"
            ' ends that group before " AND (AccessList ...)" opens the next. AccessList passes
            ' when it contains the team code anywhere, is empty, or is null.
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(") AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            Else
                sql.Append(")")
            End If
            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ' Hot list rows carry no rank, so Distance, HitCount, Score and SkillsHitCount are
            ' zeroed before any merge adds values.
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch/HotList " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same query as HotList, but across every user's hot list for the searched kind.
    ''' </summary>
    Private Sub AllHotLists(item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = ClientHotList
                Case "Candidates"
                    parts = CandidateHotList
                Case "Companies"
                    parts = CompanyHotList
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            ' Deleting "AND (HotLists.Username =" also removes that group's opening parenthesis,
            ' so no closing one is appended here. The team filter, when added, starts with AND.
            sql.Replace("AND (HotLists.Username =", "")
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If

            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch/AllHotLists " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one condition on a certification field for contacts with Descriptor below 3 who are
    ''' joined to Candidates and Certifications. When CertificateId is set, the item is pointed at
    ''' the CertificateId column with that value for the query. Its own SearchField and StringValue
    ''' are put back once the results are in.
    ''' </summary>
    Private Sub Clearances(item As SearchItem2)
        Dim sql As New StringBuilder
        Try
            For Each part In ClearancesSQL
                sql.Append(part)
            Next

            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            Dim s As String = ""
            Dim st As String = ""
            If item.CertificateId <> "" Then
                st = item.SearchField
                s = item.StringValue
                item.StringValue = item.CertificateId
                item.SearchField = "CertificateId"
            End If
            ' Equals gives = with a number or N'text'. Contains and StartsWith keep LIKE with
            ' %value% or value%. The <= and >= operators pass through. For example, Contains on
            ' abc gives (<field> LIKE N'%abc%').
            Dim oper As String = "LIKE"
            Dim value As String = ""
            Select Case item.Oper
                Case "Equals"
                    oper = "="
                    If item.IsNumeric = True Then
                        value = SqlNumber(item.StringValue)
                    Else
                        value = "N'" & SqlText(item.StringValue) & "'"
                    End If
                Case "Contains"
                    value = "N'%" & SqlText(item.StringValue) & "%'"
                Case "StartsWith"
                    value = "N'" & SqlText(item.StringValue) & "%'"
                Case "<=", ">="
                    oper = item.Oper
                    If item.IsNumeric Then
                        value = SqlNumber(item.StringValue)
                    Else
                        value = "'" & SqlText(item.StringValue) & "'"
                    End If
            End Select
            ' SearchField goes through SqlName, so a table-qualified field keeps its dot and each
            ' part is bracketed separately.
            sql.Append("(" & SqlName(item.SearchField) & " " & oper & " " & value & ")")
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If
            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
            If item.CertificateId <> "" Then
                item.SearchField = st
                item.StringValue = s
            End If
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Clearances " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds candidates whose SalaryWanted is at most the item's value, leaving out those with 0.
    ''' With a value of 30000, the appended text is (Candidates.SalaryWanted &lt;= 30000) AND
    ''' (Candidates.SalaryWanted&lt;&gt;0). Placed candidates stay excluded here, whatever
    ''' IncludePlaced is.
    ''' </summary>
    Private Sub Salary(item As SearchItem2)
        Dim sql As New StringBuilder
        Try
            For Each part In sqlCandidates
                sql.Append(part)
            Next
            sql.Append("(Candidates.SalaryWanted <= ")
            sql.Append(SqlNumber(item.StringValue) & ") AND (Candidates.SalaryWanted<>0)")
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If

            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Salary " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds rows linked through SgmtInstances to a segment whose name equals the item's value
    ''' exactly.
    ''' </summary>
    Private Sub Segments(item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = ClientSegments
                Case "Candidates"
                    parts = CandSegments
                Case "Companies"
                    parts = CompanySegments
                Case "Vacancies"
                    parts = VacancySegments
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            ' IncludeClosedVacancies turns every "=0" into "=1". In the vacancy template that
            ' makes (Status=0) into (Status=1), and the other segment templates contain no "=0"
            ' without spaces.
            If item.IncludeClosedVacancies Then
                sql.Replace("=0", "=1")
            End If
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            sql.Append("(Segments.Segment = N'" & SqlText(item.StringValue) & "')")
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If
            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Segments " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds rows within a radius of a centre postcode. UK searches go to the remote service. D and
    ''' US searches use the Haversine path when IsSolneVex is set and otherwise use the SQL
    ''' geography query below. The geography path writes whole miles into Distance and zeroes
    ''' HitCount, Score and SkillsHitCount.
    ''' </summary>
    Private Sub Proximity(ByRef item As SearchItem2)
        Try
            Dim params As New Hashtable
            params("CentreCode") = item.StringValue
            params("Table") = tableName
            params("Radius") = item.Oper
            params("Operator") = "<="
            params("TeamCode") = ""
            ' Here item.Oper carries the radius in miles, and it is converted to whole kilometres
            ' for the SQL: 10 gives CInt(16.0) = 16, and 15 gives 24.
            Dim kms As Integer = CInt(item.Oper * 1.6)
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then params("TeamCode") = searchObj.TeamCode

            Dim posSearch As String = Nothing
            Dim PostcodesTable As String = Nothing
            Dim adjust As Decimal = 0.0
            ' Each region sets its postcode table and a longitude band, which limits the candidate
            ' rows to that region before any distance is computed.
            Select Case item.SearchType.ToLower
                Case "proximity", "proximity-uk"
                    params("Database") = 0
                    posSearch = String.Format("{0}.Longitude < 1.75 AND {0}.Longitude > -8.0", tableName)
                    PostcodesTable = "GeoPostcodes"
                    adjust = 0.625
                    UKProximity(params)
                    item.ResultsCount = dtResults.Rows.Count
                    Exit Sub
                Case "proximity-d"
                    params("Database") = 1
                    posSearch = String.Format("{0}.Longitude > 5.7", tableName)
                    PostcodesTable = "GeoPostcodesD"
                    adjust = 0.625
                    ' With IsSolneVex set, D and US searches use the Haversine path instead of
                    ' SQL Server geography.
                    If IsSolneVex Then
                        ProximityByHaversine(item)
                        item.ResultsCount = dtResults.Rows.Count
                        Exit Sub
                    End If
                Case "proximity-us"
                    params("Database") = 2
                    posSearch = String.Format("{0}.Longitude < -60.0", tableName)
                    PostcodesTable = "GeoPostcodesUS"
                    adjust = 0.625
                    If IsSolneVex Then
                        ProximityByHaversine(item)
                        item.ResultsCount = dtResults.Rows.Count
                        Exit Sub
                    End If
                Case Else
                    params("Database") = 0
            End Select
            Dim sql As String = Nothing
            ' The default "1" applies to client searches. Descriptor is used only by the contacts
            ' query.
            Dim desc As String = "1"
            Select Case tableName.ToLower
                Case "contacts"
                    If searchObj.SearchFor = "Candidates" Then desc = "2"
                    If searchObj.SearchFor = "Contacts" Then desc = "0"
                    ' Cross joins the postcode table, filtered to the centre postcode, with every
                    ' located row. Points built with SRID 4326 make STDistance return metres,
                    ' which are divided by 1000 and cast to int for whole kilometres. That value
                    ' is both returned as Distance1 and compared with the radius in kilometres.
                    sql = "Select Contacts.*, (select  Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Contacts.Latitude, Contacts.Longitude, 4326))/1000 As int)) as Distance1 From {0} d Cross Join Contacts Where Contacts.Longitude is not null AND Contacts.Latitude is not null and {3} AND Descriptor={4} AND (select Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Contacts.Latitude, Contacts.Longitude, 4326))/1000 As int)) <= {1} AND d.postcode = '{2}'"
                Case "companies"
                    sql = "Select Companies.*, (select  Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Companies.Latitude, Companies.Longitude, 4326))/1000 As int)) as Distance1 From {0} d Cross Join Companies Where Companies.Longitude is not null AND Companies.Latitude is not null and {3} and (select Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Companies.Latitude, Companies.Longitude, 4326))/1000 As int)) <= {1} AND d.postcode = '{2}' "
                Case "vacancies"
                    sql = "Select Vacancies.*, (select  Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Vacancies.Latitude, Vacancies.Longitude, 4326))/1000 As int)) as Distance1 From {0} d Cross Join Vacancies Where Vacancies.Longitude is not null AND Vacancies.Latitude is not null and {3} and (select Cast(geography::Point(d.Latitude, d.Longitude, 4326).STDistance(geography::Point(Vacancies.Latitude, Vacancies.Longitude, 4326))/1000 As int)) <= {1} AND d.postcode = '{2}' "
            End Select

            ' The format slots are {0} postcodes table, {1} radius in km, {2} centre postcode, {3}
            ' longitude band and {4} Descriptor, used only by the contacts text.
            dtResults = SQLQuery(tableName, String.Format(sql, PostcodesTable, _
                              kms.ToString, SqlText(item.StringValue), posSearch, desc))
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            For Each dr As DataRow In dtResults.Rows
                ' Distance1 is in kilometres, and adjust of 0.625 (1/1.6) turns it back into
                ' miles: 20 km gives 12.5, which Convert.ToInt32 rounds to even, so 12. This
                ' loop must run after ClearRankFields, which zeroes Distance.
                dr("Distance") = Convert.ToInt32(CDec(dr("Distance1")) * adjust)
            Next
            ' Distance1 is dropped once its values are in Distance. AcceptChanges then marks the
            ' rewritten rows unchanged.
            dtResults.Columns.Remove("Distance1")
            dtResults.AcceptChanges()
            If dtResults.Columns.Contains("HitCount") Then
                For Each dr As DataRow In dtResults.Rows
                    dr("HitCount") = 0
                    dr("Score") = 0
                    dr.EndEdit()
                Next
            End If
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Proximity " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds rows within item.Oper of the centre postcode by reading every located row of the
    ''' region and computing the great-circle distance in process. dtResults is set to an empty
    ''' clone before any query, so a missing centre postcode, a zero centre coordinate or no located
    ''' rows all end with no rows. Each row in range is read again in full by its id and copied into
    ''' dtResults with Distance set.
    ''' </summary>
    Private Sub ProximityByHaversine(item As SearchItem2)
        Dim identityField As String = String.Empty
        Dim posSearch As String = Nothing
        Dim PostcodesTable As String = ""
        Dim database As Integer = 0
        Dim centreDbTable As DataTable
        Dim centreLat, centreLong As Double
        Dim postcodesDbTable As DataTable
        Dim sql As SqlClient.SqlCommand
        Dim sdr As SqlClient.SqlDataReader
        Dim dr As DataRow
        Dim ordinal As Integer
        Dim distance As Double

        Select Case item.SearchType.ToLower
            Case "proximity", "proximity-uk"
                posSearch = String.Format("{0}.Longitude < 1.75 AND {1}.Longitude > -8.0", tableName, tableName)
                PostcodesTable = "GeoPostcodes"
                database = 0
            Case "proximity-d"
                posSearch = String.Format("{0}.Longitude > 5.7", tableName)
                PostcodesTable = "GeoPostcodesD"
                database = 1
            Case "proximity-us"
                posSearch = String.Format("{0}.Longitude < -60.0", tableName)
                PostcodesTable = "GeoPostcodesUS"
                database = 0
        End Select

        centreDbTable = New DataTable
        Select Case tableName.ToLower
            Case "contacts"
                identityField = "ContactId"
                centreDbTable.TableName = "Contacts"
                dtResults = dsDatabase.Tables("Contacts").Clone
            Case "companies"
                identityField = "CompanyId"
                centreDbTable.TableName = "Companies"
                dtResults = dsDatabase.Tables("Companies").Clone
            Case "vacancies"
                identityField = "JobNumber"
                centreDbTable.TableName = "Vacancies"
                dtResults = dsDatabase.Tables("Vacancies").Clone
        End Select
        Dim contactType As String = String.Empty
        If String.Equals(searchObj.SearchFor, "Candidates") Then contactType = "AND Descriptor=2"
        If String.Equals(searchObj.SearchFor, "Clients") Then contactType = "AND Descriptor=1"
        If String.Equals(searchObj.SearchFor, "Contacts") Then contactType = "AND Descriptor=0"
        ' Lists id, postcode and coordinates for every row that has a postcode inside the region's
        ' longitude band, restricted by Descriptor on contact searches. {0} is the id column
        ' chosen in the switch above.
        Dim sqlStr = String.Format("Select {0}, Postcode, Latitude, Longitude From {1} Where (Postcode is not null AND Postcode<>'') AND {2} {3}",
                                    identityField, tableName, posSearch, contactType)
        postcodesDbTable = New DataTable
        sdr = Nothing
        Try
            Using sqlConn As New SqlClient.SqlConnection(connectString)
                sqlConn.Open()
                sql = New SqlClient.SqlCommand("", sqlConn)
                '-----get centre data-----
                sql.CommandText = String.Format("Select Latitude, Longitude From {0} Where Postcode='{1}'", PostcodesTable, SqlText(item.StringValue))
                sdr = sql.ExecuteReader
                If sdr.HasRows Then
                    sdr.Read()
                    centreLat = CDbl(sdr("Latitude"))
                    centreLong = CDbl(sdr("Longitude"))
                    ' The reader is closed before the next command runs, because a connection
                    ' allows only one open reader unless multiple active result sets are enabled.
                    sdr.Close()
                Else
                    Exit Sub
                End If
                ' A latitude or longitude of 0 is treated as a missing location and ends the
                ' search.
                If centreLat = 0 Or centreLong = 0 Then Exit Sub
                '-----fill search data------
                Dim sqlDa = New SqlClient.SqlDataAdapter(sqlStr, sqlConn)
                sqlDa.Fill(postcodesDbTable)
                sqlDa.SelectCommand.CommandTimeout = 180
                sqlDa.Dispose()
                If postcodesDbTable.Rows.Count = 0 Then Exit Sub
                Dim surrounding As New SurroundingClass
                Dim newDR As DataRow = Nothing
                For Each dr In postcodesDbTable.Rows
                    '----get search data latlong and calculate distance-----
                    distance = surrounding.HaversineDistance(New LatLng(centreLat, centreLong),
                                New LatLng(CDbl(dr("Latitude")), CDbl(dr("Longitude"))),
                                CType(database, SurroundingClass.DistanceUnit))
                    ' item.Oper is compared in that same unit. A row 7.4 away passes a radius of
                    ' 10 and gets Distance Convert.ToInt32(7.4) = 7, while 6.5 rounds to even and
                    ' gives 6.
                    If distance <= CDbl(item.Oper) Then
                        sql.CommandText = String.Format("Select * From {0} Where {1} = '{2}'",
                                                        centreDbTable.TableName, identityField, SqlText(dr(0).ToString))
                        sdr = sql.ExecuteReader
                        If sdr.HasRows Then
                            sdr.Read()
                            newDR = dtResults.NewRow
                            ' Values are copied by name, so columns of the cloned dtResults schema
                            ' that the table lacks stay empty.
                            For ordinal = 0 To sdr.FieldCount - 1
                                If dtResults.Columns.Contains(sdr.GetName(ordinal)) Then newDR(sdr.GetName(ordinal)) = sdr(ordinal)
                            Next
                            newDR("Distance") = Convert.ToInt32(distance)
                        End If
                        dtResults.Rows.Add(newDR)
                        ' Closing the reader here lets the next row of the loop run a new reader
                        ' on the same command.
                        sdr.Close()
                    End If
                Next
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SQLQuery " & ex.ToString & "/" & tableName & "/" & sqlStr.ToString)
        Finally
            ' Closes any reader left open when an exception leaves the loop.
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Takes the remote service's table as the result. For contact tables, rows whose Descriptor
    ''' does not match the search are removed: 2 is kept for candidates, 0 for contacts and 1
    ''' otherwise, since the parameters carry no Descriptor. Distance from the remote table is kept,
    ''' while HitCount, Score and SkillsHitCount are zeroed.
    ''' </summary>
    Private Sub UKProximity(proximityParams As Hashtable)
        Try
            dtResults = remoteObj.ProximitySearch(proximityParams)
            If tableName = "Contacts" Then
                Dim desc As String = "1"
                If searchObj.SearchFor = "Candidates" Then desc = "2"
                If searchObj.SearchFor = "Contacts" Then desc = "0"

                ' Select returns an array, so removing its rows from the table inside the loop
                ' does not disturb the enumeration.
                Dim deleteRows() As DataRow = dtResults.Select("Descriptor <> " & desc)
                For Each dr In deleteRows
                    dtResults.Rows.Remove(dr)
                Next
            End If
            If dtResults.Columns.Contains("HitCount") Then
                For Each dr As DataRow In dtResults.Rows
                    dr("HitCount") = 0
                    dr("Score") = 0
                    dr.EndEdit()
                Next
            End If
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch UKProximity " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Matches key skills (SkillType 0) with at least item.HitsCount hits, either by name through
    ''' the Orig templates or by a SkillId resolved locally. The SkillInstances hit count becomes
    ''' each row's SkillsHitCount, which MergeOR and MergeAND then combine. Distance, HitCount and
    ''' Score are zeroed.
    ''' </summary>
    Private Sub KeySkills(ByRef item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        ' Read before the Try, so a failure here, such as SQLQuery returning Nothing, reaches the
        ' catch in Search instead of this one.
        Dim OrigSearch As Boolean = GetSkillSearchSetting()
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = ClientSkills
                    If OrigSearch Then parts = ClientSkillsOrig
                Case "Candidates"
                    parts = CandSkills
                    If OrigSearch Then parts = CandSkillsOrig
                Case "Companies"
                    parts = CompanySkills
                    If OrigSearch Then parts = CompanySkillsOrig
                Case "Vacancies"
                    parts = VacancySkills
                    If OrigSearch Then parts = VacancySkillsOrig
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            thisSearch = "ks"
            ' Here "=0" occurs only in (Status=0) of the vacancy templates, so closed vacancies
            ' are searched instead of open ones.
            If item.IncludeClosedVacancies Then
                sql.Replace("=0", "=1")
            End If
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If

            If OrigSearch Then
                sql.Append("(Skills.SkillType= 0 AND Skills.Skill = N'" & SqlText(item.StringValue) & _
                           "' AND SkillInstances.HitsCount >= " & item.HitsCount & ")")
            Else
                ' GetSkillId returns "" for an unknown skill name, which puts SkillId = N'' into
                ' the condition.
                sql.Append("(SkillInstances.SkillId = N'" & GetSkillId(item.StringValue, 0) & _
                           "' AND SkillInstances.HitsCount >= " & item.HitsCount & ")")
            End If
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If

            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()

            ' Copies HitsCount into SkillsHitCount and then drops HitsCount, so a row with
            ' HitsCount 3 ends with SkillsHitCount 3. The step is skipped when either column is
            ' missing or there are no rows.
            If dtResults.Rows.Count > 0 And dtResults.Columns.Contains("SkillsHitCount") And dtResults.Columns.Contains("HitsCount") Then
                For Each dr As DataRow In dtResults.Rows
                    dr("SkillsHitCount") = CInt(dr("HitsCount"))
                    dr.EndEdit()
                Next
                dtResults.AcceptChanges()
                dtResults.Columns.Remove("HitsCount")
            End If

        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch KeySkills " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Looks the skill up in the local dsClientData Skills table, not in the database. The name
    ''' goes through SqlText because DataTable.Select expressions also quote with doubled single
    ''' quotes. Returns the first column of the first match, or "" when nothing matches.
    ''' </summary>
    Private Function GetSkillId(skill As String, skillType As Integer) As String
        Dim dr() As DataRow = dsClientData.Tables("Skills").Select(String.Format("Skill = '{0}' AND SkillType = {1}", SqlText(skill.ToString), skillType))
        If dr.Length = 0 Then
            Return ""
        Else
            Return dr(0)(0).ToString
        End If

    End Function

    ''' <summary>
    ''' Returns True when a Settings row with Id=111 exists, whatever its contents, and False when
    ''' there is none. KeySkills and PrimarySkills use it to choose the Orig templates.
    ''' </summary>
    Private Function GetSkillSearchSetting() As Boolean
        Dim dt As DataTable = SQLQuery("Settings", "Select * From Settings Where Id=111")
        If dt.Rows.Count = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The SkillType 1 counterpart of KeySkills. The hit threshold is applied in SQL, but
    ''' SkillsHitCount is zeroed afterwards, so primary skill matches add nothing to rank. Companies
    ''' always use the Orig template, which also joins SkillInstances, so the SkillId condition
    ''' still works. A vacancies search leaves parts Nothing, so the loop throws and the error is
    ''' logged.
    ''' </summary>
    Private Sub PrimarySkills(ByRef item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Dim OrigSearch As Boolean = GetSkillSearchSetting()
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = ClientSkills
                    If OrigSearch Then parts = ClientSkillsOrig
                Case "Candidates"
                    parts = CandSkills
                    If OrigSearch Then parts = CandSkillsOrig
                Case "Companies"
                    parts = CompanySkillsOrig
                    If OrigSearch Then parts = CompanySkillsOrig
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            If OrigSearch Then
                sql.Append("(Skills.SkillType= 1 AND Skills.Skill = N'" & SqlText(item.StringValue) & _
                           "' AND SkillInstances.HitsCount >= " & item.HitsCount & ")")
            Else
                sql.Append("(SkillInstances.SkillId = N'" & GetSkillId(item.StringValue, 1) & _
                           "' AND SkillInstances.HitsCount >= " & item.HitsCount & ")")
            End If
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If
            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch PrimarySkills " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The sector-field on client and candidate contacts is text
    ''' The sector for companies is derived from the list of sectors
    ''' associated with the company via SectorsInstances
    ''' It is now possible to find many sectors from the contact table
    ''' </summary>
    ''' <param name="item"></param>
    ''' <remarks></remarks>
    Private Sub SectorSearch(item As SearchItem2)
        ' Builds the whole UNION text first and fills its {0} slots only at the end, once every
        ' clause is in place.
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = sqlClientsSector
                Case "Candidates"
                    parts = sqlCandidatesSector
                Case "Companies"
                    parts = sqlCompaniesSector
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            ' The pattern fills both {0} slots. Equals uses LIKE with no wildcard, and any
            ' operator not listed falls back to a contains match.
            Dim Oper As String = ""
            Select Case item.Oper
                Case "Equals"
                    Oper = SqlText(item.StringValue)
                Case "Contains"
                    Oper = "%" & SqlText(item.StringValue) & "%"
                Case "StartsWith"
                    Oper = SqlText(item.StringValue) & "%"
                Case Else
                    Oper = "%" & SqlText(item.StringValue) & "%"
            End Select
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
                ' The team filter is appended for the second SELECT and inserted before Union for
                ' the first, so both halves of the UNION are restricted.
                sql.Replace("Union", String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null) Union", SqlText(searchObj.TeamCode)))
            End If
            Dim sqlStr As String = String.Format(sql.ToString, Oper)
            dtResults = SQLQuery(tableName, sqlStr)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SectorSearch " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Compares one column of the searched table with the item's value. The column is prefixed with
    ''' Candidates for JobRelated candidate items and otherwise with the searched table, and "Prime"
    ''' is removed from the field name before bracketing. Dates are compared as whole days.
    ''' </summary>
    Private Sub Properties(ByRef item As SearchItem2)
        Dim sql As New StringBuilder
        Dim parts() As String = Nothing
        Dim tbl As String = "Contacts"
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    parts = sqlClients
                Case "Candidates"
                    ' JobRelated fields on candidate searches belong to the Candidates row, which
                    ' the candidate template already joins.
                    If item.SearchType.StartsWith("JobR") Then tbl = "Candidates"
                    parts = sqlCandidates
                Case "Companies"
                    tbl = "Companies"
                    parts = sqlCompanies
                Case "Vacancies"
                    tbl = "Vacancies"
                    parts = sqlVacancies
                Case "Contacts"
                    parts = sqlContacts
            End Select
            For Each part In parts
                sql.Append(part)
            Next
            If item.SearchObject.IncludePlaced Then
                sql.Replace("(Candidates.Placed = 0) AND", "")
            End If
            If item.IncludeClosedVacancies Then
                ' Applied after the Placed removal. Only (Status=0) in the vacancy template
                ' contains "=0" without spaces.
                sql.Replace("=0", "=1")
            End If
            Dim oper As String = "LIKE"
            Dim value As String = ""
            Dim hasDates As Boolean = False
            Select Case item.Oper
                Case "Equals"
                    oper = "="
                    If item.IsNumeric Then
                        value = SqlNumber(item.StringValue)
                    Else
                        ' Equality on these date fields becomes a whole-day range: a value parsed
                        ' as day D gives >= D 00:00:00 and <= D 23:59:59. hasDates then stops the
                        ' generic condition from being added as well.
                        Select Case item.SearchField
                            Case "DateCVAdded", "DateEmailed", "DateLastCalled", "LastReviewDate", "Lastupdate", "RegDate"
                                Dim testDate = Date.Parse(item.StringValue)
                                ' The T in the format string is not a specifier, so it is written
                                ' literally and gives the form yyyy-MM-ddT00:00:00.
                                Dim startDate = "'" & testDate.ToString("yyyy-MM-ddT00:00:00") & "'"
                                Dim endDate = "'" & testDate.ToString("yyyy-MM-ddT23:59:59") & "'"
                                sql.Append("(" & tbl & "." & item.SearchField & ">=" & startDate & ") AND (" & tbl & "." & item.SearchField & "<=" & endDate & ")")
                                hasDates = True
                            Case Else
                                value = "N'" & SqlText(item.StringValue) & "'"
                        End Select
                    End If
                Case "Contains"
                    value = "N'%" & SqlText(item.StringValue) & "%'"
                Case "StartsWith"
                    value = "N'" & SqlText(item.StringValue) & "%'"
                ' Non-numeric bounds are parsed as dates. <= extends to the end of that day and >=
                ' starts at its beginning, so both include the given day.
                Case "<="
                    oper = item.Oper
                    If item.IsNumeric Then
                        value = SqlNumber(item.StringValue)
                    Else
                        Dim dt = Date.Parse(item.StringValue)
                        value = "'" & dt.ToString("yyyy-MM-ddT23:59:59") & "'"
                    End If
                Case ">="
                    oper = item.Oper
                    If item.IsNumeric Then
                        value = SqlNumber(item.StringValue)
                    Else
                        Dim dt = Date.Parse(item.StringValue)
                        value = "'" & dt.ToString("yyyy-MM-ddT00:00:00") & "'"
                    End If
            End Select
            If hasDates = False Then
                ' For example, SearchField "Field1" on a clients search with Contains x gives
                ' (Contacts.[Field1] LIKE N'%x%'). The table prefix itself is not bracketed.
                sql.Append("(" & tbl & "." & SqlName(item.SearchField.Replace("Prime", "")) _
                        & " " & oper & " " & value & ")")
            End If
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If

            dtResults = SQLQuery(tableName, sql.ToString)
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Properties " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The remote service builds the table from "CVSummaries" and item.SearchString. Only Distance
    ''' and SkillsHitCount are reset here, so any HitCount or Score it returns is kept for merging.
    ''' </summary>
    Private Sub CVSearch(item As SearchItem2)
        Try
            dtResults = remoteObj.CVSearchContacts("CVSummaries", item.SearchString)
            item.ResultsCount = dtResults.Rows.Count
            For Each dr As DataRow In dtResults.Rows
                dr("Distance") = 0
                dr.EndEdit()
            Next
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch CVSearch " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' {0} takes the Descriptor, 1 for clients and 2 for candidates, and {1} takes the value
    ''' matched exactly against Status.StatusValue. Format runs after the team filter is appended.
    ''' Other searches leave {0} empty.
    ''' </summary>
    Private Sub Languages(ByRef item As SearchItem2)
        Dim sql As New StringBuilder
        Dim isClient As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    isClient = "1"
                Case "Candidates"
                    isClient = "2"
            End Select
            For Each part In sqlLangs
                sql.Append(part)
            Next
            If applyTeamRules And Not String.IsNullOrEmpty(searchObj.TeamCode) Then
                sql.Append(String.Format(" AND (AccessList LIKE N'%{0}%' OR AccessList ='' OR AccessList is null)", SqlText(searchObj.TeamCode)))
            End If
            dtResults = SQLQuery(tableName, String.Format(sql.ToString, isClient, SqlText(item.StringValue)))
            item.ResultsCount = dtResults.Rows.Count
            ClearRankFields()
            ClearSkillHits()
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Languages " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs query and fills a clone of dsDatabase's table of that name, so result columns land in
    ''' the schema columns of the same name. Extra columns such as HitsCount or Distance1 are added
    ''' to the clone by Fill. Returns Nothing when the table is missing. On a database error it logs
    ''' the query and returns the clone with whatever rows were filled.
    ''' </summary>
    Public Function SQLQuery(table As String, query As String) As DataTable
        If Not dsDatabase.Tables.Contains(table) Then
            Return Nothing
        End If
        Dim DT As DataTable = dsDatabase.Tables(table).Clone

        Dim sql As New StringBuilder
        sql.Append(query)
        ' Rewrites the quote openings after LIKE and = as N', so string literals are Unicode. "='"
        ' also matches inside "<='" and ">='", giving "<= N'". Text already written with N' is not
        ' matched by these patterns.
        sql.Replace("Like '", "Like N'")
        sql.Replace("LIKE '", "LIKE N'")
        sql.Replace("= '", "= N'")
        sql.Replace("LIKE'", "LIKE N'")
        sql.Replace("='", "= N'")
        Try
            Using sqlConn As New SqlClient.SqlConnection(connectString)
                sqlConn.Open()
                Dim sqlDa = New SqlClient.SqlDataAdapter(sql.ToString, sqlConn)
                sqlDa.Fill(DT)
                sqlDa.SelectCommand.CommandTimeout = 180
                sqlConn.Close()
                sqlDa.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SQLQuery " & ex.ToString & "/" & table & "/" & sql.ToString)
        End Try
        Return DT
    End Function

    ''' <summary>
    ''' Zeroes Distance on every row. When HitCount exists it also zeroes HitCount and Score, so
    ''' Score is assumed present whenever HitCount is. dtResults must not be Nothing.
    ''' </summary>
    Private Sub ClearRankFields()
        Dim hitCount As Boolean = False
        If dtResults.Columns.Contains("HitCount") Then hitCount = True
        For Each dr As DataRow In dtResults.Rows
            dr("Distance") = 0
            If hitCount Then
                dr("HitCount") = 0
                dr("Score") = 0
                dr.EndEdit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Zeroes SkillsHitCount when the column exists. KeySkills and Proximity on the remote path are
    ''' the handlers that keep other rank values.
    ''' </summary>
    Private Sub ClearSkillHits()
        If dtResults.Columns.Contains("SkillsHitCount") Then
            For Each dr As DataRow In dtResults.Rows
                dr("SkillsHitCount") = 0
                dr.EndEdit()
            Next
        End If

    End Sub
    ''' <summary>
    ''' Finds contacts with an availability starting on the item's date. Rank columns are not reset
    ''' here and stay as the query returned them. MergeOR and MergeAND read null values as 0.
    ''' </summary>
    Private Sub TempAvailability(ByRef item As SearchItem2)
        Dim isClient As String = Nothing
        Try
            Select Case searchObj.SearchFor
                Case "Clients"
                    isClient = "1"
                Case "Candidates"
                    isClient = "2"
                Case "Contacts"
                    isClient = "0"
            End Select
            dtResults = SQLQuery(tableName, String.Format(sqlTempAvail, isClient, SqlText(item.StringValue)))
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Temp Availability " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds candidates with no availability starting on the item's date and, through MergeAND,
    ''' with no booking covering that date either.
    ''' </summary>
    Private Sub UnknownTemps(ByRef item As SearchItem2)
        Dim unbooked As DataTable
        Try
            dtResults = SQLQuery(tableName, String.Format(sqlTempsUnknown, SqlText(item.StringValue)))
            unbooked = SQLQuery(tableName, String.Format(sqlNotBooked, SqlText(item.StringValue)))
            ' MergeAND keeps only rows present in both results. An empty second result clears
            ' dtResults.
            MergeAND(unbooked)
            unbooked.Dispose()
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Temp Unknowns " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds candidates with an employment whose company name starts with the item's value.
    ''' </summary>
    Private Sub Employment(ByRef item As SearchItem2)
        Try
            dtResults = SQLQuery(tableName, String.Format(sqlEmployedAt, SqlText(item.StringValue)))
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Employment " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds candidates with a Type=9 log item whose subject starts with the item's value.
    ''' </summary>
    Private Sub PreferredCo(ByRef item As SearchItem2)
        Try
            dtResults = SQLQuery(tableName, String.Format(sqlPreferred, SqlText(item.StringValue)))
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch PreferredCo " & ex.ToString)
        End Try
    End Sub

    Private Sub Compliance(ByRef item As SearchItem2)
        Try
            ' The profile header comes from SearchField and the HasItem value from StringValue.
            ' CInt throws for non-numeric text, which is logged, and "1.5" rounds to 2.
            dtResults = SQLQuery(tableName, String.Format(sqlCompliance, _
                                                          SqlText(item.SearchField), CInt(item.StringValue)))
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Compliance " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Finds contacts with Icon=14 log items whose LogDate compares with the item's date through
    ''' item.Oper and whose Tag equals item.HitsCount. Searches other than Clients or Candidates
    ''' leave the Descriptor slot empty.
    ''' </summary>
    Private Sub CallLogs(ByRef item As SearchItem2)
        Try
            Dim sType As String = Nothing
            Select Case searchObj.SearchFor
                Case "Clients"
                    sType = "1"
                Case "Candidates"
                    sType = "2"
            End Select
            Select Case item.Oper
                ' Oper is inserted into the SQL unchanged, so only these six comparison operators
                ' are accepted. Anything else throws, and the error is logged.
                Case "=", "<", ">", "<=", ">=", "<>"
                Case Else
                    Throw New ArgumentException("Unsupported comparison operator", "item")
            End Select
            ' Only the date part is kept. With Oper ">=" and HitsCount 3, the text reads
            ' (LogItems.LogDate >= 'yyyy-MM-dd') AND (LogItems.Tag = 3), and SQLQuery then turns
            ' "= '" into "= N'".
            dtResults = SQLQuery(tableName, String.Format(sqlcallLogs, _
                CDate(item.StringValue).ToString("yyyy-MM-dd"), item.HitsCount.ToString, _
                 item.Oper, sType))
            item.ResultsCount = dtResults.Rows.Count
        Catch ex As Exception
            EventLog1.WriteEntry("SQLSearch Calllogs " & ex.ToString)
        End Try
    End Sub

End Class
