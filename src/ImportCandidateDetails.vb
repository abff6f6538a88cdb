' Imports one candidate registration, delivered as an XML string, into SQL Server tables and a
' saved copy of the message. ProcessMessage parses the XML and builds a Candidate from the first
' user element and the profile element. It then opens a connection and calls LookupCandidate,
' ProcessRegistration and SaveXMLFile in that order, because the later two write against the
' ContactId that LookupCandidate finds or creates. The open connection is stored in Connection1,
' which the private helpers use for their commands, so they work only while ProcessMessage's Using
' block is open. Most failures are written to EventLog1 and swallowed, so one failed write does
' not stop the steps after it.
Imports System.Data.SqlClient
Imports System.Text

Public Class ImportCandidateDetails

    ''' <summary>
    ''' Kept so that each ProcessMessage call opens its own fresh connection from it.
    ''' </summary>
    Dim ConnectString As String
    ''' <summary>
    ''' Assigned inside ProcessMessage's Using block. After End Using it still refers to the
    ''' disposed connection, so helpers that use it must only run from within ProcessMessage.
    ''' </summary>
    Dim Connection1 As SqlConnection

    ''' <summary>
    ''' Holds the ListItemId of the CandidatesRegistered list once AddToNamedList has found it. It
    ''' lives on the instance, so later messages skip the lookup; an empty value means the list has
    ''' not been found yet.
    ''' </summary>
    Dim listItemId As String = ""

    ''' <summary>
    ''' Rebuilt at the start of each ProcessRegistration call and written to the Comments column
    ''' when that call ends.
    ''' </summary>
    Dim comments As StringBuilder

    ''' <summary>
    ''' Only stores the connection string. No connection is opened until a message is processed.
    ''' </summary>
    Public Sub New(Connection As String)

        ConnectString = Connection

    End Sub

    ''' <summary>
    ''' The order of the three calls matters. LookupCandidate sets cand.ContactId, and every later
    ''' database write uses it as the key; SaveXMLFile also uses it for the file name.
    ''' </summary>
    Public Sub ProcessMessage(xmlBody As String)

        Dim cand As Candidate = Nothing

        Try

            ' Malformed XML makes Parse throw. The outer Catch logs it and nothing is written to
            ' the database.
            Dim doc As XDocument = XDocument.Parse(xmlBody)

            ' Takes the first user element found anywhere in the document. Each missing child
            ' becomes placeholder text, so a user with no firstName gets FirstName "FirstName".
            ' With no user element at all the result is Nothing.
            Dim candidates = (From item In doc.Descendants("user") Select New Candidate With {.FirstName = If(item.Element("firstName") Is Nothing, "FirstName", item.Element("firstName").Value), _
                                                                                              .LastName = If(item.Element("lastName") Is Nothing, "LastName", item.Element("lastName").Value), _
                                                                                              .Email = If(item.Element("email") Is Nothing, "Email", item.Element("email").Value)}).ElementAtOrDefault(0)

            ' If cand is Nothing here, the first profile assignment below throws into the inner
            ' Catch, and the message is dropped.
            cand = candidates

            Try

                ' Each field is read from the profile element directly under the root. If that
                ' element is absent, Element("address") is called on Nothing and throws, so the
                ' inner Catch abandons the message before any database work.
                If doc.Root.Element("profile").Element("address") IsNot Nothing Then
                    cand.AddressLine1 = doc.Root.Element("profile").Element("address").Value
                End If

                If doc.Root.Element("profile").Element("post_code") IsNot Nothing Then
                    cand.Postcode = doc.Root.Element("profile").Element("post_code").Value
                End If

                If doc.Root.Element("profile").Element("landline") IsNot Nothing Then
                    cand.HomeTel = doc.Root.Element("profile").Element("landline").Value
                End If

                If doc.Root.Element("profile").Element("mobile") IsNot Nothing Then
                    cand.MobileTel = doc.Root.Element("profile").Element("mobile").Value
                End If

                If doc.Root.Element("profile").Element("cv_url") IsNot Nothing Then
                    cand.CVUrl = doc.Root.Element("profile").Element("cv_url").Value
                End If

                ' Kept as text here. CreateOrUpdateCandidate later parses it as day/month/year.
                If doc.Root.Element("profile").Element("birthday") IsNot Nothing Then
                    cand.Birthday = doc.Root.Element("profile").Element("birthday").Value
                End If

            Catch ex As Exception

                ' Exit Sub means a bad profile section writes nothing at all, not even the
                ' contact.
                EventLog1.WriteEntry("xml profile  " & ex.ToString)
                Exit Sub

            End Try

            ' The Using block disposes the connection at End Using, including when one of the
            ' three calls throws.
            Using connection As New SqlClient.SqlConnection(ConnectString)

                Connection1 = connection
                connection.Open()

                LookupCandidate(cand, connection)

                ' The Boolean result is ignored. The XML file is saved whether or not registration
                ' processing succeeded.
                ProcessRegistration(cand, doc)

                ' The raw message text is saved, not the parsed document.
                SaveXMLFile(cand, xmlBody)

            End Using

        Catch ex As Exception

            EventLog1.WriteEntry("ProcessCandidateRegistration " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Walks a fixed list of profile elements. Each present answer goes to ProcessQuestion under a
    ''' profile key, and ProcessQuestion returns an instance id only for yes. That id then receives
    ''' the matching _desc1 text, and some yes answers add skills or set Contacts columns. qsId
    ''' names the current step so the final Catch can log where processing stopped. False is
    ''' returned only when an exception escapes; failures inside the helpers are logged there and
    ''' processing continues.
    ''' </summary>
    Private Function ProcessRegistration(ByRef cand As Candidate, ByRef docx As XDocument) As Boolean

        Dim qsId As String = ""
        Dim status As String

        ' A new builder per call, so notes from an earlier message never carry over.
        comments = New StringBuilder

        ' The header line holds today's date as day, abbreviated month and year, followed by a
        ' blank line.
        comments.Append("Registration Notes  " & Date.Today.ToString("dd MMM yyyy") & Environment.NewLine & Environment.NewLine)

        Try

            ' Can start immediately
            qsId = "CanStartNow"
            ' ProcessMessage has already left if profile is missing, so profile is present
            ' throughout this method; only its children are checked.
            If docx.Root.Element("profile").Element("info_1") IsNot Nothing Then  ' Can start immediately - Yes/No

                ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_1").Value, "CanStartNow")

                ' Only an exact "yes", in any case but untrimmed, gives On Hold. ProcessQuestion
                ' trims, so " yes" still records HasItem True but leaves the status as Follow up.
                status = "Follow up"

                If String.Equals(docx.Root.Element("profile").Element("info_1").Value.ToLower, "yes") Then
                    status = "On Hold"
                End If

                ' UpdateCandidateRecord writes to the Contacts column named by its second
                ' argument.
                UpdateCandidateRecord(cand.ContactId, "ContactStatus", status)

            End If

            ' Is a driver ?
            qsId = "Driver"
            If docx.Root.Element("profile").Element("info_2") IsNot Nothing Then  ' Driver - Yes/No

                ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_2").Value, "Driver")

                Dim discipline As String = "Non Driver"

                If String.Equals(docx.Root.Element("profile").Element("info_2").Value.ToLower, "yes") Then
                    discipline = "Driver"
                End If

                ' The driver answer is stored in the Discipline column as "Driver" or "Non
                ' Driver".
                UpdateCandidateRecord(cand.ContactId, "Discipline", discipline) 'use discipline for this purpose

            End If

            ' Eligible to work in UK
            qsId = "UKEligible"
            If docx.Root.Element("profile").Element("info_3") IsNot Nothing Then  ' Eligible to work - Yes/No

                ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_3").Value, "UKEligible")

                ' Only a yes writes. A no leaves any existing HasWorkPermit value as it was.
                If String.Equals(docx.Root.Element("profile").Element("info_3").Value.ToLower, "yes") Then
                    SetEligibleToWork(cand)
                End If

            End If

            ' Has worked in industrial cleaning
            qsId = "IndustrialClean"
            If docx.Root.Element("profile").Element("info_4") IsNot Nothing Then  ' Worked in indsutrial cleaning

                ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_4").Value, "IndustrialClean")

                If String.Equals(docx.Root.Element("profile").Element("info_4").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Industrial Clean")
                End If

            End If

            ' Has worked in Pharma, PPE, Food or Packaging
            qsId = "PP-Previously"
            ' Declared outside the block so the PPE step further down can pass it to SetSubSector.
            ' It stays empty when info_5 is absent, and SetSubSector then does nothing.
            Dim subSector As String = ""
            If docx.Root.Element("profile").Element("info_5") IsNot Nothing Then ' Pharma

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_5").Value, "PP-Previously")

                ' AndAlso stops before info_5_desc1 is read for a no answer, and a missing
                ' info_5_desc1 stores no text. The same holds for each info_N_desc1 check below.
                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_5_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_5_desc1").Value)
                End If

                ' The Sector value depends on info_5_desc1 being "yes", not on info_5. For
                ' example, info_5 "yes" with info_5_desc1 "Food" stores "Not Used".
                subSector = "Not Used"

                If docx.Root.Element("profile").Element("info_5_desc1") IsNot Nothing AndAlso String.Equals(docx.Root.Element("profile").Element("info_5_desc1").Value.ToLower, "yes") Then

                    subSector = "Used"

                End If

                ' Written for any info_5 answer, including no.
                UpdateCandidateRecord(cand.ContactId, "Sector", subSector)

            End If

            ' Currently working 
            qsId = "WorkingNow"
            If docx.Root.Element("profile").Element("info_6") IsNot Nothing Then ' Currently working 

                ' The description text is stored only for a yes answer, because ProcessQuestion
                ' returns Nothing for anything else.
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_6").Value, "WorkingNow")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_6_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_6_desc1").Value)
                End If

            End If

            'Looking for work away
            qsId = "WorkAway"
            If docx.Root.Element("profile").Element("info_7") IsNot Nothing Then ' Looking for work away

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_7").Value, "WorkAway")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_7_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_7_desc1").Value)
                End If

                ' AddKeySkill matches by prefix, so this links the first Skills row whose name
                ' starts with "Willing to work".
                If String.Equals(docx.Root.Element("profile").Element("info_7").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Willing to work")
                End If

            End If

            'Is qualified
            qsId = "Qualified-QE"
            If docx.Root.Element("profile").Element("info_8") IsNot Nothing Then ' Quality engineer qualified

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_8").Value, "Qualified-QE")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_8_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_8_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_8").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Quality Engineer")
                End If

            End If

            'Is experienced
            qsId = "ProductionLine"
            If docx.Root.Element("profile").Element("info_9") IsNot Nothing Then ' Production line operative

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_9").Value, "ProductionLine")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_9_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_9_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_9").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Production Line")
                End If

            End If

            'Is team leader experienced
            qsId = "TeamLeader"
            If docx.Root.Element("profile").Element("info_10") IsNot Nothing Then ' Team leader experienced

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_10").Value, "TeamLeader")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_10_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_10_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_10").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Team Leader")
                End If

            End If

            'Has FLT experience and licence
            qsId = "FLT"
            If docx.Root.Element("profile").Element("info_11") IsNot Nothing Then ' FLT experience and licence

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_11").Value, "FLT")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_11_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_11_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_11").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "FLT")
                End If

            End If

            'Has HGV experience and licence
            qsId = "HGV"
            If docx.Root.Element("profile").Element("info_12") IsNot Nothing Then ' HGV

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_12").Value, "HGV")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_12_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_12_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_12").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "HGV")
                End If

            End If

            'Is quality inspector qualified
            qsId = "QI-Previously"
            If docx.Root.Element("profile").Element("info_13") IsNot Nothing Then ' Quality Inspector quaified

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_13").Value, "QI-Previously")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_13_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_13_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_13").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Quality Inspector")
                End If

            End If

            'Profile with copy of H&S qualifications required
            qsId = "HSQuals"
            ' Recorded as a flag with optional text. No skill or Contacts column is set for it.
            If docx.Root.Element("profile").Element("info_14") IsNot Nothing Then
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_14").Value, "HSQuals")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_14_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_14_desc1").Value)
                End If

            End If

            'Terms and conditions agreed
            qsId = "TermsAgreed"
            If docx.Root.Element("profile").Element("agree") IsNot Nothing Then
                ' Only the flag is recorded, and the returned id is not used; the same holds for
                ' the other steps below that have no _desc1 text.
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("agree").Value, "TermsAgreed")

            End If

            'Has previously worked for an agency
            qsId = "AgencyWork"
            If docx.Root.Element("profile").Element("info_15") IsNot Nothing Then
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_15").Value, "AgencyWork")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_15_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_15_desc1").Value)
                End If

            End If

            'Has worked for an automotive or assembly Plant
            qsId = "AutoPlantExp"
            If docx.Root.Element("profile").Element("info_16") IsNot Nothing Then
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_16").Value, "AutoPlantExp")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_16_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_16_desc1").Value)
                End If

            End If

            'Is willing to work temporary and short term jobs
            qsId = "WillWorkTemp"
            If docx.Root.Element("profile").Element("info_17") IsNot Nothing Then

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_17").Value, "WillWorkTemp")

            End If

            'acceptable driving points
            qsId = "DrivingPoints"
            If docx.Root.Element("profile").Element("info_19") IsNot Nothing Then

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_19").Value, "DrivingPoints")

            End If

            'Is willing to work longer shift patterns (up to 12 hours)
            qsId = "UpTo12Hours"
            If docx.Root.Element("profile").Element("info_20") IsNot Nothing Then ' Can work up to 12 hour shifts

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_20").Value, "UpTo12Hours")

            End If

            'Is willing to work 3 shift rotations
            qsId = "ShiftRotations"
            If docx.Root.Element("profile").Element("info_21") IsNot Nothing Then

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_21").Value, "ShiftRotations")

            End If

            'criminal record
            qsId = "CriminalRecord"
            If docx.Root.Element("profile").Element("info_22") IsNot Nothing Then ' criminal record

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_22").Value, "CriminalRecord")

            End If

            ''Declares themself as healthy
            qsId = "Healthy"
            If docx.Root.Element("profile").Element("info_23") IsNot Nothing Then
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_23").Value, "Healthy")

                If String.Equals(docx.Root.Element("profile").Element("info_23").Value.ToLower, "yes") Then
                    AddKeySkill(cand, "Healthy")
                End If

            End If

            'company ref 1
            qsId = "Company1"
            ' temp is reused for each reference field. An empty or missing value adds no line to
            ' the notes.
            Dim temp As String = ""
            If docx.Root.Element("profile").Element("company_ref1") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("company_ref1").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Company Ref1:  " & temp & Environment.NewLine)
                End If
            End If

            'manager ref 1
            qsId = "Manager1"
            If docx.Root.Element("profile").Element("manager_ref1") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("manager_ref1").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Manager Ref1:  " & temp & Environment.NewLine)
                End If
            End If

            'contact ref 1
            qsId = "Contact1"
            If docx.Root.Element("profile").Element("contact_ref1") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("contact_ref1").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Contact Ref1:  " & temp & Environment.NewLine)
                End If
            End If

            'company ref 2
            qsId = "Company2"
            If docx.Root.Element("profile").Element("company_ref2") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("company_ref2").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Company Ref2:  " & temp & Environment.NewLine)
                End If

            End If

            'manager ref 2
            qsId = "Manager2"
            If docx.Root.Element("profile").Element("manager_ref2") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("manager_ref2").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Manager Ref2:  " & temp & Environment.NewLine)
                End If
            End If

            'contact ref 2
            qsId = "Contact2"
            If docx.Root.Element("profile").Element("contact_ref2") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("contact_ref2").Value
                If Not String.IsNullOrEmpty(temp) Then
                    comments.Append("Contact Ref2:  " & temp & Environment.NewLine)
                End If
            End If

            'any prohibitive site or places not to work
            qsId = "NoGoSites"
            If docx.Root.Element("profile").Element("info_24") IsNot Nothing Then
                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_24").Value, "NoGoSites")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_24_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_24_desc1").Value)
                End If

            End If

            'PPE
            qsId = "PPE"
            If docx.Root.Element("profile").Element("info_25") IsNot Nothing Then

                Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, docx.Root.Element("profile").Element("info_25").Value, "PPE")

                If profileItemInstance IsNot Nothing AndAlso docx.Root.Element("profile").Element("info_25_desc1") IsNot Nothing Then
                    SetProfileText(profileItemInstance, docx.Root.Element("profile").Element("info_25_desc1").Value)
                End If

                If String.Equals(docx.Root.Element("profile").Element("info_25").Value.ToLower, "yes") Then

                    ' The info_5 result ("Used" or "Not Used") is passed as the Sectors.Sector
                    ' name, and "PPE" as the Segments.Segment name. If info_5 was absent, the
                    ' empty value makes SetSubSector exit.
                    SetSubSector(cand, subSector, "PPE") 'because it needs that parameter

                End If

            End If

            'Other comments from user
            qsId = "Comments"
            If docx.Root.Element("profile").Element("comments") IsNot Nothing Then
                temp = docx.Root.Element("profile").Element("comments").Value
                If Not String.IsNullOrEmpty(temp) Then
                    ' The label and the user's text go on separate lines.
                    comments.Append("Other comments:  " & Environment.NewLine & temp & Environment.NewLine)
                End If
            End If

            ' Appended with no newline after it. If Birthday is Nothing, VB's & gives just
            ' "Birthday: ".
            comments.Append("Birthday: " & cand.Birthday)

            ' The whole notes text replaces the Comments column, so re-importing a candidate
            ' overwrites earlier notes.
            UpdateCandidateRecord(cand.ContactId, "Comments", comments.ToString)

            ' From here on, status is set only from the test results.
            status = ""

            ' Each test element is read with no check that it exists. A missing test element
            ' throws here, and the status checks below are then skipped, so status stays empty and
            ' no status is written.
            Try

                Dim testsString As New StringBuilder

                ''test1
                qsId = "Test1"
                If docx.Root.Element("test1").Element("test1Status") IsNot Nothing Then
                    ' A test always counts as yes, so the profile row gets HasItem True, and its
                    ' text is the test status.
                    Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, "yes", "Test1")
                    If profileItemInstance IsNot Nothing Then
                        SetProfileText(profileItemInstance, docx.Root.Element("test1").Element("test1Status").Value)
                        ' A comma follows the first two results only; the substring checks below
                        ' do not depend on it.
                        testsString.Append(docx.Root.Element("test1").Element("test1Status").Value & ",")
                    End If
                End If

                ''test2
                qsId = "Test2"
                If docx.Root.Element("test2").Element("test2Status") IsNot Nothing Then
                    Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, "yes", "Test2")
                    If profileItemInstance IsNot Nothing Then
                        SetProfileText(profileItemInstance, docx.Root.Element("test2").Element("test2Status").Value)
                        testsString.Append(docx.Root.Element("test2").Element("test2Status").Value & ",")
                    End If
                End If

                ''test3
                qsId = "Test3"
                If docx.Root.Element("test3").Element("test3Status") IsNot Nothing Then
                    Dim profileItemInstance As String = ProcessQuestion(cand.ContactId, "yes", "Test3")
                    If profileItemInstance IsNot Nothing Then
                        SetProfileText(profileItemInstance, docx.Root.Element("test3").Element("test3Status").Value)
                        testsString.Append(docx.Root.Element("test3").Element("test3Status").Value)
                    End If
                End If

                ' The checks run in order, and each later match overrides an earlier one. For
                ' example, "Passed,Failed,Passed" gives "Failed - Follow up", and "Passed,In
                ' Progress," gives "Follow up".
                If testsString.ToString.ToLower.Contains("passed") Then
                    status = "On Hold"
                End If

                If testsString.ToString.ToLower.Contains("failed") Then
                    status = "Failed - Follow up"
                End If

                If testsString.ToString.ToLower.Contains("in progress") Then
                    status = "Follow up"
                End If

                If testsString.ToString.ToLower.Contains("not available") Then
                    status = "Follow up"
                End If

            Catch ex As Exception

                EventLog1.WriteEntry("Candidate Test Processing " & qsId & " " & ex.ToString)

            End Try

            qsId = "Set Status"
            ' This replaces the status set from info_1 only when the tests gave a recognised word;
            ' otherwise the status from info_1 is kept.
            If Not String.IsNullOrEmpty(status) Then UpdateCandidateRecord(cand.ContactId, "ContactStatus", status)

            ''''Add to named list
            qsId = "To named list"
            ' AddToNamedList logs its own failures, so the success entry below is written even
            ' when that step fails.
            AddToNamedList(cand)

            EventLog1.WriteEntry("Candidate registration processed " & cand.ContactId)

        Catch ex As Exception

            ' An exception reaching this point skips everything after the failing step, including
            ' the Comments update and the named list entry.
            EventLog1.WriteEntry("ProcessRegistration " & qsId & " " & ex.ToString)

            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' An empty answer returns Nothing without writing anything. After trimming and lowering, only
    ''' "yes" counts as true, so "y" or "true" is stored as False.
    ''' </summary>
    Private Function ProcessQuestion(contactId As String, answer As String, ident As String) As String

        If String.IsNullOrEmpty(answer) Then
            Return Nothing
        End If

        Dim flag As Boolean
        Select Case answer.ToLower.Trim
            Case "yes"
                flag = True

            Case "no"
                flag = False

            Case Else
                flag = False

        End Select

        ' The result is the profile instance id for a yes answer and Nothing otherwise.
        Return SetProfile(contactId, ident, flag)

    End Function

    ''' <summary>
    ''' Maps the profile key to a ProfileId through ReportHeaderText in dsClientData's Profiles
    ''' table, then inserts or updates this contact's single ProfileInstances row. An update resets
    ''' Text to empty and NotApplicable to false, so stale description text is cleared before
    ''' callers set new text. An unknown key writes nothing and returns Nothing.
    ''' </summary>
    Private Function SetProfile(contactId As String, Ident As String, value As Boolean) As String

        Dim rows() As DataRow = dsClientData.Tables("Profiles").Select(String.Format("ReportHeaderText='{0}'", Ident))

        If rows.Length = 0 Then
            Return Nothing
        End If

        ' The ProfileId is taken from the first column of the first matching row.
        Dim profileId As String = rows(0)(0).ToString

        Dim sql As String = "Select ProfileInstanceId From ProfileInstances Where ProfileId='{0}' AND ContactId='{1}'"

        Dim cmd As New SqlCommand("", Connection1)
        Dim pio As String

        Try

            cmd.CommandText = String.Format(sql, profileId, contactId)
            ' No existing row yields an empty or Nothing result, which the IsNullOrEmpty test
            ' below treats as "insert".
            pio = CStr(cmd.ExecuteScalar)

        Catch ex As Exception

            EventLog1.WriteEntry("SetProfile1 " & ex.ToString)

            Return Nothing

        End Try

        Try

            If String.IsNullOrEmpty(pio) Then

                Dim sqlI As String = "Insert Into ProfileInstances (ProfileInstanceId, ProfileId, ContactId, HasItem, NotApplicable, Text) Values('{0}','{1}','{2}','{3}','False','')"

                pio = GetStringKey()

                ' The Boolean is formatted as the text "True" or "False" inside quotes.
                cmd.CommandText = String.Format(sqlI, pio, profileId, contactId, value)

                cmd.ExecuteNonQuery()

            Else

                ''''Has instance: just set the flag
                Dim sqlU As String = "Update ProfileInstances Set HasItem='{1}', NotApplicable='false', Text='' Where ProfileInstanceId='{0}'"

                cmd.CommandText = String.Format(sqlU, pio, value)

                cmd.ExecuteNonQuery()

            End If

            ' A no answer still writes the row with HasItem False, but returns Nothing, so callers
            ' attach no text to it.
            If value Then
                Return pio
            Else
                Return Nothing
            End If


        Catch ex As Exception

            EventLog1.WriteEntry("SetProfile2 " & ex.ToString)

            Return Nothing

        End Try


    End Function

    ''' <summary>
    ''' Sets the description text on one ProfileInstances row, cut to 200 characters. An empty id
    ''' exits without a query, and failures are logged only.
    ''' </summary>
    Private Sub SetProfileText(profileInstanceId As String, text As String)

        Dim sqlT As String = "Update ProfileInstances Set Text=@text Where ProfileInstanceId='{0}'"

        Try

            If String.IsNullOrEmpty(profileInstanceId) Then
                Exit Sub
            End If

            Dim cmd As New SqlCommand("", Connection1)

            cmd.CommandText = String.Format(sqlT, profileInstanceId)
            cmd.Parameters.AddWithValue("@text", StringLimit(text, 200))

            cmd.ExecuteNonQuery()

        Catch ex As Exception

            EventLog1.WriteEntry("SetProfileText " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Finds an existing contact whose mobile number contains the normalised number and whose first
    ''' name, last name and email match exactly. The first match's ContactId is kept.
    ''' CreateOrUpdateCandidate is always called afterwards, so the contact is then either created
    ''' or updated.
    ''' </summary>
    Private Sub LookupCandidate(ByRef cand As Candidate, ByRef connection As SqlConnection)

        Dim existingId As String = Nothing

        Dim sqlL As String = "Select ContactId from Contacts Where MobileTel Like '%' + @mobileTel + '%' AND LastName=@lastName AND FirstName=@firstName AND Email = @email"

        Dim cmd As New SqlCommand("", connection)

        Try

            cmd.CommandText = sqlL
            ' If any of these values is Nothing, the exception is logged and the lookup falls
            ' through as "no match". In that case a new contact is created.
            cmd.Parameters.AddWithValue("@mobileTel", ConditionMobileTel(cand.MobileTel.ToString))
            cmd.Parameters.AddWithValue("@lastName", cand.LastName.ToString)
            cmd.Parameters.AddWithValue("@firstName", cand.FirstName)
            cmd.Parameters.AddWithValue("@email", cand.Email.Trim)

            ' ExecuteScalar returns Nothing when no row matches, which leaves ContactId unchanged
            ' below.
            existingId = cmd.ExecuteScalar
        Catch ex As Exception

            EventLog1.WriteEntry("LookupCandidate " & ex.ToString)

        Finally

            cmd.Dispose()

        End Try

        If Not String.IsNullOrEmpty(existingId) Then

            cand.ContactId = existingId

        End If

        CreateOrUpdateCandidate(cand, connection)

    End Sub

    ''' <summary>
    ''' A candidate with no ContactId gets a new key and a Contacts insert. Every candidate then
    ''' gets the contact-detail update, and new candidates also get a Candidates row with their date
    ''' of birth. IsNew, set here, is what AddKeySkill later reads to skip its duplicate check.
    ''' </summary>
    Private Sub CreateOrUpdateCandidate(ByRef cand As Candidate, ByRef connection As SqlConnection)


        Dim sqlInsert As String = "Insert Into Contacts (ContactId, Descriptor, Username, FirstName,LastName, DisplayName, Type, RegDate) Values('{0}',2,'Admin', @firstName, @lastName, @displayName, 'Contractor','{1}') "

        Dim sqlInsert2 As String = "Insert Into Candidates (ContactId, Descriptor, DoB, Placed) Values('{0}',2,'{1}', 'False') "

        Dim sqlUpdate As String = "Update Contacts Set MobileTel=@mobileTel, HomeTel=@homeTel, Address1=@address1,Postcode=@postcode, Website=@website, Email=@email Where ContactId='{0}'"

        If String.IsNullOrEmpty(cand.ContactId) Then

            cand.ContactId = GetStringKey()
            cand.IsNew = True

        Else

            cand.IsNew = False

        End If

        ' Today's date stays the stored DoB unless the birthday text splits into exactly three
        ' parts.
        Dim bday As Date = Date.Today

        Dim cmd As New SqlCommand("", connection)

        Try

            If Not String.IsNullOrEmpty(cand.Birthday) Then
                ' Part 0 is the day, part 1 the month and part 2 the year. Non-numeric or
                ' out-of-range parts throw here, before any insert, so the Catch skips all three
                ' statements, even though the new ContactId has already been assigned.
                Dim bits() As String = cand.Birthday.Split("/")
                If bits.Length = 3 Then
                    ' date is uk format: dd/mm/yyyy
                    bday = New Date(CInt(bits(2)), CInt(bits(1)), CInt(bits(0)))
                End If

            End If

            If cand.IsNew Then

                ' RegDate is written as yyyy-MM-dd, the same format used for the other dates this
                ' class writes.
                cmd.CommandText = String.Format(sqlInsert, cand.ContactId, Date.Now.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@firstName", cand.FirstName)
                cmd.Parameters.AddWithValue("@lastName", cand.LastName)
                cmd.Parameters.AddWithValue("@displayName", cand.FirstName & " " & cand.LastName)

                cmd.ExecuteNonQuery()

            End If

            ''''assume that the georeference work is being done by the rs service instance
            cmd.Parameters.Clear()
            cmd.CommandText = String.Format(sqlUpdate, cand.ContactId)
            ' A Nothing in any of these fields throws into the Catch, and for a new candidate that
            ' also skips the Candidates insert.
            cmd.Parameters.AddWithValue("@mobileTel", cand.MobileTel.ToString)
            cmd.Parameters.AddWithValue("@homeTel", cand.HomeTel.ToString)
            cmd.Parameters.AddWithValue("@address1", cand.AddressLine1.ToString)
            cmd.Parameters.AddWithValue("@postcode", cand.Postcode.ToString)
            cmd.Parameters.AddWithValue("@website", cand.CVUrl.ToString)
            cmd.Parameters.AddWithValue("@email", cand.Email)

            cmd.ExecuteNonQuery()

            If cand.IsNew Then

                cmd.Parameters.Clear()
                cmd.CommandText = String.Format(sqlInsert2, cand.ContactId, bday.ToString("yyyy-MM-dd"))

                cmd.ExecuteNonQuery()

            End If

        Catch ex As Exception

            EventLog1.WriteEntry("CreateCandidate " & ex.ToString)

        Finally
            cmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' The column name is formatted into the SQL text and only the value is a parameter, so item
    ''' must be an actual Contacts column. The callers pass ContactStatus, Discipline, Sector and
    ''' Comments.
    ''' </summary>
    Private Sub UpdateCandidateRecord(contactId As String, item As String, value As String)
        Dim sql As String = "Update Contacts Set {0} =@value Where ContactId='{1}'"
        Dim cmd As New SqlCommand("", Connection1)
        Try

            cmd.CommandText = String.Format(sql, item, contactId)
            cmd.Parameters.AddWithValue("@value", value)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            EventLog1.WriteEntry("UpdateCandidateRecord " & ex.ToString)
        Finally
            cmd.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Only ever sets HasWorkPermit to true; nothing here clears it.
    ''' </summary>
    Private Sub SetEligibleToWork(ByRef cand As Candidate)

        Dim sql As String = "Update Candidates Set HasWorkPermit='true' Where ContactId = '{0}' "

        Dim cmd As New SqlCommand("", Connection1)
        Try

            cmd.CommandText = String.Format(sql, cand.ContactId)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            EventLog1.WriteEntry("SetEligibleToWork " & ex.ToString)
        Finally
            cmd.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Picks the first row in dsClientData's Skills table whose Skill starts with the given text
    ''' and whose SkillType is 0. An unknown skill is silently ignored.
    ''' </summary>
    Private Sub AddKeySkill(ByRef cand As Candidate, skill As String)
        ''''may not use this - discretion of agent
        Dim rows() As DataRow = dsClientData.Tables("Skills").Select(String.Format("Skill like '{0}*' AND SkillType=0", skill))
        If rows.Length = 0 Then
            Exit Sub
        End If

        Dim skillId As String = rows(0)("SkillId").ToString

        Dim count As Integer = 0
        Dim sqlC As String = "Select count(*) from SkillInstances where SkillId='{0}' AND ObjectId='{1}'"

        ' A new candidate cannot already have skill rows, so the count stays 0 and the insert runs
        ' without a query.
        If Not cand.IsNew Then

            ''''Check existing record
            Dim cmd As New SqlCommand("", Connection1)
            Try
                cmd.CommandText = String.Format(sqlC, skillId, cand.ContactId)
                count = cmd.ExecuteScalar

            Catch ex As Exception
                EventLog1.WriteEntry("AddKeySkill1 " & ex.ToString)
            Finally
                cmd.Dispose()

            End Try

        End If

        ' If the count query failed, count is still 0 and the insert is attempted.
        If count = 0 Then
            Dim sqlInsert As String = "Insert Into SkillInstances (SkillInstId, ObjectId, SkillId, HitsCount) Values('{0}', '{1}','{2}',1 )"

            Dim cmd2 As New SqlCommand("", Connection1)

            Try
                cmd2.CommandText = String.Format(sqlInsert, GetStringKey(), cand.ContactId, skillId)

                count = cmd2.ExecuteNonQuery

            Catch ex As Exception

                EventLog1.WriteEntry("AddKeySkill2 " & ex.ToString)

            Finally

                cmd2.Dispose()

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Links the candidate to the segment named subSector within the sector named sector. An empty
    ''' sector, or no matching segment, exits without inserting.
    ''' </summary>
    Private Sub SetSubSector(ByRef cand As Candidate, sector As String, subSector As String)
        If String.IsNullOrEmpty(sector) Then
            Exit Sub
        End If

        Dim sqlS As String = "SELECT Segments.SegmentId FROM  Sectors INNER JOIN  Segments ON Sectors.SectorId = Segments.SectorId WHERE (Segments.Segment = '{0}') AND (Sectors.Sector = '{1}')"

        Dim cmd As New SqlCommand("", Connection1)

        Dim segmentId As String = ""

        Try

            cmd.CommandText = String.Format(sqlS, subSector, sector)
            segmentId = cmd.ExecuteScalar

            If String.IsNullOrEmpty(segmentId) Then
                ' The command is disposed here because this early exit skips the Finally below.
                cmd.Dispose()
                Exit Sub
            End If

        Catch ex As Exception

            EventLog1.WriteEntry("Get Segment Id " & ex.ToString)

        End Try


        Dim sqlI As String = "Insert Into SgmtInstances (SgmtInstId, ObjectId, SegmentId) Values ('{0}', '{1}', '{2}')"

        Try

            cmd.CommandText = String.Format(sqlI, GetStringKey, cand.ContactId, segmentId)
            cmd.ExecuteNonQuery()

        Catch ex As Exception

            EventLog1.WriteEntry("Create Segment Instance " & ex.ToString)

        Finally

            cmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Adds the candidate once to the CandidatesRegistered list, which must already exist as an
    ''' ItemType 2 row in Collections. Its id is cached in listItemId for later messages. If the
    ''' list is not found, a log entry asks for it and nothing is added.
    ''' </summary>
    Private Sub AddToNamedList(ByRef cand As Candidate)

        Dim sqlL As String = "Select ListItemId from Collections where ItemType=2 AND ListName='CandidatesRegistered'"

        Dim cmd As New SqlCommand("", Connection1)

        If String.IsNullOrEmpty(listItemId) Then

            Try

                cmd.CommandText = sqlL

                listItemId = cmd.ExecuteScalar

            Catch ex As Exception

                EventLog1.WriteEntry("AddToNamedList1 " & ex.ToString)

            End Try

        End If

        If String.IsNullOrEmpty(listItemId) Then
            EventLog1.WriteEntry("Need to create CandidatesRegistered public named list")
            Exit Sub
        End If

        Dim sqlC As String = "Select Count(*) From Collections where ObjectId='{0}' AND ListId='{1}'"

        Dim sqlI As String = "Insert Into Collections (ListItemId, ObjectId, Username, ItemType, AccessModifier, ListName, ListId, RegDate) Values('{0}','{1}', 'Admin', 0,'Private', 'CandidatesRegistered', '{2}','{3}')"

        Try

            cmd.CommandText = String.Format(sqlC, cand.ContactId, listItemId)

            ' An existing row for this contact and list means the candidate is already on it, so
            ' no duplicate is inserted.
            If CInt(cmd.ExecuteScalar) > 0 Then
                Exit Sub
            End If

            ' Each member row is stored as ItemType 0, 'Private', under the list's name, with
            ' ListId pointing at the list row.
            cmd.CommandText = String.Format(sqlI, GetStringKey(), cand.ContactId, listItemId, Date.Now.ToString("yyyy-MM-dd"))

            cmd.ExecuteNonQuery()

        Catch ex As Exception

            EventLog1.WriteEntry("AddToNamedList2 " & ex.ToString)

        Finally

            cmd.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Returns at most len characters; for example, a 250-character string with len 200 keeps its
    ''' first 200.
    ''' </summary>
    Private Function StringLimit(str As String, len As Integer) As String

        If str.Length <= len Then
            Return str
        Else
            Return str.Substring(0, len)
        End If

    End Function


    Private Function ConditionMobileTel(tel As String) As String

        Dim t1 = tel.Trim
        ' Keeps only the digits, so spaces, brackets and '+' are dropped before the prefix tests.
        Dim t2 = New String(t1.ToArray.Where(Function(c) Char.IsDigit(c)).ToArray)

        ' An empty result makes the LookupCandidate pattern '%%', which matches any mobile number,
        ' so the match then rests on names and email.
        If String.IsNullOrEmpty(t2) Then
            Return ""
        ElseIf t2.StartsWith("0") Then
            Return t2.Substring(1)
        ElseIf t2.StartsWith("+") Then
            Return t2.Substring(3)
        ElseIf t2.StartsWith("7") Then
            Return t2
        ElseIf t2.StartsWith("44") Then
            Return t2.Substring(4)
        Else
            Return t2
        End If

    End Function

    ''' <summary>
    ''' Builds a key from two RandomNo.Next values, the year minus 2000 and the day of the year,
    ''' joined with hyphens. For example, year offset 24 and day 150 give the ending "-24150". The
    ''' day is not zero-padded, so day 5 gives "-245". The Catch falls back to the current time as
    ''' an OLE Automation date string.
    ''' </summary>
    Private Function GetStringKey() As String

        Try

            Return RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999).ToString & "-" & (Date.Now.Year - 2000).ToString & Date.Now.DayOfYear.ToString

        Catch ex As Exception


            Return Now().ToOADate.ToString

        End Try

    End Function

    ''' <summary>
    ''' Saves the raw message as &lt;ContactId&gt;.xml under RSFolder's Registrations folder;
    ''' RSFolder is joined directly, so it needs a trailing separator. A file that already exists is
    ''' overwritten. An Attachments row is added only when the file is new, so re-imports do not
    ''' duplicate it. A missing folder or failed write is logged and no Attachments row is written.
    ''' </summary>
    Private Sub SaveXMLFile(cand As Candidate, content As String)

        Dim sqlI4 As String = "Insert Into Attachments (AttachmentId, Id, Type, AttachmentType, Ref,Filename, DateAttached) Values ('{0}','{1}',0,41,'{2}','{3}','{4}' )"

        Dim wfile As IO.StreamWriter
        Dim isNew As Boolean

        Try

            Dim fullpath As String = RSFolder & "Registrations\" & cand.ContactId & ".xml" 'xml suffix assumed here

            If System.IO.File.Exists(fullpath) Then
                ' The StreamWriter(path) constructor overwrites the existing file rather than
                ' appending to it.
                wfile = New System.IO.StreamWriter(fullpath)
                isNew = False
            Else

                wfile = IO.File.CreateText(fullpath)
                isNew = True

            End If

            ' The writer is flushed and closed before the database insert, so the file is complete
            ' before it is referenced.
            wfile.Write(content)

            wfile.Flush()

            wfile.Close()
            wfile.Dispose()

            If isNew Then

                Dim cmd As New SqlCommand("", Connection1)
                ' Ref holds the path relative to RSFolder, while Filename holds the bare file
                ' name.
                Dim ref As String = "Registrations\" & cand.ContactId & ".xml"

                cmd.CommandText = String.Format(sqlI4, GetStringKey, cand.ContactId, ref, cand.ContactId & ".xml", Date.Now.ToString("yyyy-MM-dd"))

                cmd.ExecuteNonQuery()
                cmd.Dispose()

            End If

        Catch ex As Exception

            EventLog1.WriteEntry("SaveXMLFile " & ex.ToString)


        End Try


    End Sub

End Class
