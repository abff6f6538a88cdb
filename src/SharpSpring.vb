Imports System.Data
Imports System.Data.SqlClient
Imports RestSharp
Imports Newtonsoft.Json
Imports System.IO
Imports System.Text

Public Class SharpSpring

    ''' <summary>
    ''' Supplied to the constructor. Each database method opens and closes its own connection with
    ''' it.
    ''' </summary>
    Dim connectionString As String


    ''' <summary>
    ''' Lead ids handled across all pages of an import. They are sent in one deleteLeads call once
    ''' paging ends.
    ''' </summary>
    Private toBeDeleted As New List(Of String)

    ''' <summary>
    ''' Maps contact id to email, filled by GetContactsList. CheckForDuplicate searches the values,
    ''' not the keys.
    ''' </summary>
    Dim contactsListByEmail As New Dictionary(Of String, String)

    Public Sub New(ByVal connect As String)
        Me.connectionString = connect
    End Sub

    ''' <summary>
    ''' Loads existing contacts, then pulls leads page by page and turns matching ones into
    ''' contacts. Finally it asks the service to delete every lead that was processed. If any page
    ''' request returns Nothing, the method stops and skips the delete step.
    ''' </summary>
    Public Sub ImportCandidates(ByVal url As String, ByVal accountId As String, ByVal secretKey As String)


        GetContactsList()

        ' The account id and key travel in the query string. The same URL serves both getLeads and
        ' deleteLeads.
        Dim finalurl As String = url & "?accountID=" & accountId & "&secretKey=" & secretKey

        Try

            Dim offset As Integer = 0

            Dim cands As SSJsonModel.Rootobject = GetData(finalurl, 0)

            If cands Is Nothing Then
                RRdata.EventLog1.WriteEntry("Error in SharpSpring input1")
                Exit Sub
            End If

            ' Paging ends on an empty page. For example, pages of 500 and 120 leads move offset
            ' from 0 to 500, then to 620. The request at 620 returns 0 leads and the loop stops.
            While (cands.Result1.lead.Count > 0)

                CreateCandidates(cands)
                offset = offset + cands.Result1.lead.Count

                cands = GetData(finalurl, offset)

                If cands Is Nothing Then
                    RRdata.EventLog1.WriteEntry("Error in SharpSpring input2")
                    Exit Sub
                End If

            End While


            ' With nothing queued, DeleteImportedContacts would call Substring with LastIndexOf
            ' returning -1, which throws. So the call is skipped.
            If toBeDeleted.Count = 0 Then
                Exit Sub
            Else
                DeleteImportedContacts(finalurl)
            End If


        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Posts a getLeads request for up to 500 leads starting at offset and deserializes the reply.
    ''' It returns Nothing on any status other than OK or on an exception, and the caller treats
    ''' Nothing as the end of the import.
    ''' </summary>
    Private Function GetData(ByVal url As String, ByVal offset As Integer) As SSJsonModel.Rootobject

        Dim request As RestSharp.RestRequest = Nothing
        Dim reqString As String = "{'method':'getLeads','params':{'where':{},'limit':'500','offset':'X'},'id':101}"
        ' The template is written with single quotes and turned into valid JSON double quotes. The
        ' placeholder X is then swapped for the offset, e.g. 500 gives "offset":"500".
        reqString = reqString.Replace("'", Chr(34))
        reqString = reqString.Replace("X", offset.ToString)

        Try
            Dim client As New RestClient(url)

            request = New RestRequest(Method.POST)
            request.AddParameter("application/json", reqString, ParameterType.RequestBody)

            Dim response As IRestResponse = client.Execute(request)
            Dim respString As String = response.Content

            ' The HttpStatusCode name must be "OK", so only HTTP 200 is accepted and other 2xx
            ' codes are treated as failure.
            If Not String.Equals(response.StatusCode.ToString.ToLower(), "ok") Then
                Return Nothing
            End If

            Return JsonConvert.DeserializeObject(Of SSJsonModel.Rootobject)(respString)

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Writes one page of leads to the database over a single connection and command. New people
    ''' get a contact row plus a log entry. People whose email already exists reuse that contact id.
    ''' Either way a CV URL triggers a download and an attachment row.
    ''' </summary>
    Private Sub CreateCandidates(ByVal cands As SSJsonModel.Rootobject)

        Dim key As String = String.Empty

        Dim displayName As String

        ' Stored as yyyy-MM-dd text for the RegDate, LastUpdate and DateAttached values.
        Dim todaysdate As String = Date.Today.ToString("yyyy-MM-dd")

        Using connection As New SqlConnection(connectionString)
            Dim command As New SqlCommand("", connection)

            Try

                connection.Open()


                Dim counter As Integer = 0

                ' loop thru leads and create candidates

               
                For Each cand As SSJsonModel.Lead In cands.Result1.lead


                    Dim dup As String = String.Empty

                    ' Only leads whose services field contains "looking for a job" are imported.
                    ' All others are skipped and never queued for deletion.
                    If Not String.IsNullOrEmpty(cand.services_requested_5d8b703ac169b) Then
                        If cand.services_requested_5d8b703ac169b.Contains("looking for a job") Then

                            ' Null names become empty strings and apostrophes become underscores.
                            ' For example, O'Neil is stored as O_Neil.
                            cand.firstName = If(cand.firstName Is Nothing, "", cand.firstName.ToString.Replace("'", "_"))
                            cand.lastName = If(cand.lastName Is Nothing, "", cand.lastName.ToString.Replace("'", "_"))
                            displayName = cand.firstName & " " & cand.lastName

                            cand.emailAddress = If(cand.emailAddress Is Nothing, "", cand.emailAddress.Replace("'", "_"))

                            ' An empty email skips the duplicate check, so such a lead always
                            ' creates a new contact.
                            If Not String.IsNullOrEmpty(cand.emailAddress) Then
                                dup = CheckForDuplicate(cand.emailAddress)
                            End If

                            ' A new contact is written by one insert and two updates sharing the
                            ' same ContactId. The insert must come first, because the updates
                            ' match on that id.
                            If String.IsNullOrEmpty(dup) Then

                                key = GetStringKey()

                                counter = counter + 1

                                cand.sector_5d8b71550f990 = If(cand.sector_5d8b71550f990 Is Nothing, "", cand.sector_5d8b71550f990.ToString.Replace("'", "_"))
                                cand.companyName = If(cand.companyName Is Nothing, "", cand.companyName.ToString.Replace("'", "_"))
                                cand.mobilePhoneNumber = If(String.IsNullOrEmpty(cand.mobilePhoneNumber), "", cand.mobilePhoneNumber.ToString.Replace("'", "_"))
                                cand.title = If(cand.title Is Nothing, "", cand.title.ToString.Replace("'", "_"))
                                cand.location_5db99ea12f464 = If(cand.location_5db99ea12f464 Is Nothing, "", cand.location_5db99ea12f464.ToString.Replace("'", "_"))
                                cand.cv_or_portfolio_5d8b719470dc3 = If(cand.cv_or_portfolio_5d8b719470dc3 Is Nothing, "", cand.cv_or_portfolio_5d8b719470dc3.ToString.Replace("'", "_"))


                                command.Parameters.Clear()
                                command.CommandText = "Insert Into Contacts (ContactId, Descriptor, RegDate, FirstName, LastName, DisplayName,Username, Location, JobTitle) Values(@ContactId,0,@RegDate,@FirstName,@LastName,@DisplayName,'Admin', @Location,@JobTitle )"
                                command.Parameters.AddWithValue("@ContactId", key)
                                command.Parameters.AddWithValue("@RegDate", todaysdate)
                                command.Parameters.AddWithValue("@FirstName", cand.firstName)
                                command.Parameters.AddWithValue("@LastName", cand.lastName)
                                command.Parameters.AddWithValue("@DisplayName", displayName)
                                command.Parameters.AddWithValue("@Location", cand.location_5db99ea12f464)
                                command.Parameters.AddWithValue("@JobTitle", cand.title.ToString)
                                command.ExecuteNonQuery()

                                command.Parameters.Clear()
                                command.CommandText = "Update Contacts Set Sector=@Sector,Email=@Email,Company=@Company,
                                            MobileTel=@MobileTel, MobileTelTemplate=@MobileTelTemplate, ImportKey=@ImportKey where ContactId=@ContactId "
                                command.Parameters.AddWithValue("@Sector", cand.sector_5d8b71550f990)
                                command.Parameters.AddWithValue("@Email", cand.emailAddress)
                                command.Parameters.AddWithValue("@Company", cand.companyName)
                                command.Parameters.AddWithValue("@MobileTel", cand.mobilePhoneNumber)
                                command.Parameters.AddWithValue("@MobileTelTemplate", cand.mobilePhoneNumber.ToString)
                                ' A null lead id is stored as an empty ImportKey.
                                command.Parameters.AddWithValue("@ImportKey", If(cand.id, ""))
                                command.Parameters.AddWithValue("@ContactId", key)
                                command.ExecuteNonQuery()


                                ' Comments hold the subject, a blank line, the preferred call
                                ' time, another blank line, then the CV link.
                                Dim comments As String = cand.subject_5db99e5a71184 & Environment.NewLine & Environment.NewLine & "Preferred call time:  " & cand.preferred_call_time_5db99f3dbd7a9 & Environment.NewLine & Environment.NewLine & cand.cv_or_portfolio_5d8b719470dc3
                                comments = comments.Replace("'", "_")

                                command.Parameters.Clear()
                                command.CommandText = "Update Contacts Set Comments=@Comments, ContactStatus='Active',Type='Candidate(SS)', ContactSource='SharpSpring',Website=@Website, LastUpdate=@LastUpdate where ContactId=@ContactId"
                                command.Parameters.AddWithValue("@Comments", comments)
                                command.Parameters.AddWithValue("@Website", cand.cv_or_portfolio_5d8b719470dc3)
                                command.Parameters.AddWithValue("@LastUpdate", todaysdate)
                                command.Parameters.AddWithValue("@ContactId", key)
                                command.ExecuteNonQuery()

                                Dim logsubj As String = "Contact imported from SharpSpring"
                                command.Parameters.Clear()
                                command.CommandText = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject, Type, ShortUser, Icon, HasLogData) 
                                                Values(@LogItemId,@ItemId,@LogDate,@Subject,0,'Admin',1,'false')"
                                ' The log row gets its own key, and ItemId ties it to the new
                                ' contact.
                                command.Parameters.AddWithValue("@LogItemId", GetStringKey)
                                command.Parameters.AddWithValue("@ItemId", key)
                                command.Parameters.AddWithValue("@LogDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
                                command.Parameters.AddWithValue("@Subject", logsubj)
                                command.ExecuteNonQuery()

                            End If

                            ' For a duplicate, key becomes the existing contact id, so the CV
                            ' attachment below links to that contact.
                            If Not String.IsNullOrEmpty(dup) Then
                                key = dup
                            End If

                            ' CV handling runs for both new and duplicate leads whenever a CV URL
                            ' is present.
                            If Not String.IsNullOrEmpty(cand.cv_or_portfolio_5d8b719470dc3) Then

                                Dim attachId As String = ImportCV(displayName, cand.cv_or_portfolio_5d8b719470dc3)

                                ' ImportCV returns Nothing when the download fails or the file
                                ' name is rejected. In that case no attachment row is written.
                                If attachId IsNot Nothing Then

                                    Dim nKey As String = GetStringKey()

                                    command.Parameters.Clear()
                                    command.CommandText = "Insert Into Attachments(AttachmentId,Id,Type, AttachmentType,Ref,Folder,Filename,DateAttached) 
                                                        Values(@AttachmentId,@Id,0,2,@Ref,'SharpSpring',@Filename,@DateAttached)"
                                    command.Parameters.AddWithValue("@AttachmentId", nKey)
                                    command.Parameters.AddWithValue("@Id", key)
                                    command.Parameters.AddWithValue("@Ref", attachId)
                                    command.Parameters.AddWithValue("@Filename", Path.GetFileName(attachId))
                                    command.Parameters.AddWithValue("@DateAttached", todaysdate)
                                    command.ExecuteNonQuery()

                                End If

                            End If

                            ' This log entry depends only on a duplicate match and a non-empty CV
                            ' URL, not on whether the attachment row was written.
                            If Not String.IsNullOrEmpty(dup) And Not String.IsNullOrEmpty(cand.cv_or_portfolio_5d8b719470dc3) Then
                                Dim logsubj As String = "CV updated from SharpSpring"
                                command.Parameters.Clear()
                                command.CommandText = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject, Type, ShortUser, Icon, HasLogData) 
                                                Values(@LogItemId,@ItemId,@LogDate,@Subject,0,'Admin',1,'false')"
                                command.Parameters.AddWithValue("@LogItemId", GetStringKey)
                                command.Parameters.AddWithValue("@ItemId", key)
                                command.Parameters.AddWithValue("@LogDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
                                command.Parameters.AddWithValue("@Subject", logsubj)

                                command.ExecuteNonQuery()
                            End If
                            ' New and duplicate leads alike are queued for remote deletion, but
                            ' only after their database writes succeed.
                            toBeDeleted.Add(cand.id)

                        End If


                    End If
                Next

                command.Dispose()
                RRdata.EventLog1.WriteEntry("Valid cands " & counter.ToString)
                connection.Close()

            Catch ex As Exception
                ' An exception ends processing of the rest of this page. The failing SQL text is
                ' appended to the log entry.
                RRdata.EventLog1.WriteEntry("Create CandsSS " & ex.ToString & command.CommandText)
            End Try

        End Using

    End Sub


    ''' <summary>
    ''' Downloads a CV and saves it under CVDatabase\SharpSpring on the data drive. It returns the
    ''' path relative to that drive, or Nothing on failure.
    ''' </summary>
    Private Function ImportCV(ByVal displayName As String, ByVal url As String) As String

        Dim request As RestSharp.RestRequest = Nothing

        Try
            Dim client As New RestClient(url)

            request = New RestRequest(Method.GET)

            Dim response As IRestResponse = client.Execute(request)

            If Not String.Equals(response.StatusCode.ToString.ToLower(), "ok") Then
                Return Nothing
            End If

            Dim fileBytes As Byte() = response.RawBytes

            ' AbsolutePath drops any query string, so the extension comes from the URL path alone.
            Dim fileExtension As String = Path.GetExtension(New Uri(url).AbsolutePath)
            Dim fileName As String = displayName & Date.Today.ToString("ddMMMyy") & fileExtension
            ' Characters not allowed in file names, such as slashes or colons in the display name,
            ' become underscores.
            For Each c As Char In Path.GetInvalidFileNameChars()
                fileName = fileName.Replace(c, "_"c)
            Next

            Dim filePath As String = "CVDatabase\SharpSpring\" & fileName

            ' GetFullPath resolves relative segments, so any name resolving outside the base
            ' folder is rejected before anything is written.
            Dim baseFolder As String = Path.GetFullPath(RRdata.dataDrive & "CVDatabase\SharpSpring\")
            Dim fullPath As String = Path.GetFullPath(RRdata.dataDrive & filePath)
            If Not fullPath.StartsWith(baseFolder, StringComparison.OrdinalIgnoreCase) Then
                RRdata.EventLog1.WriteEntry("ImportSSCV invalid file name " & fileName)
                Return Nothing
            End If

            File.WriteAllBytes(RRdata.dataDrive & filePath, fileBytes)

            ' The relative path is stored as the attachment Ref, and its file-name part becomes
            ' Filename.
            Return filePath

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("ImportSSCV " & ex.ToString)
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Loads contact id and email for contacts with Descriptor 0 or 2 into contactsListByEmail
    ''' before any lead is processed.
    ''' </summary>
    Private Sub GetContactsList()

        Dim SQL As String = "Select contactid, email from Contacts where (Descriptor=2 OR Descriptor=0) AND (Email is not null or Email<>'')"
        Dim dTab As New DataTable
        Using connection As New SqlConnection(connectionString)
            connection.Open()
            Dim myAdapter = New SqlDataAdapter(SQL, connection)
            ' Allows up to 180 seconds for the query.
            myAdapter.SelectCommand.CommandTimeout = 180
            myAdapter.MissingSchemaAction = MissingSchemaAction.Add
            myAdapter.Fill(dTab)
            connection.Close()
            myAdapter.Dispose()
            connection.Close()
        End Using

        For Each rw As DataRow In dTab.Rows
            ' Repeated contact ids keep only their first email.
            If Not contactsListByEmail.ContainsKey(rw(0).ToString) Then
                contactsListByEmail.Add(rw(0).ToString, rw(1).ToString)
            End If

        Next

        dTab.Dispose()

    End Sub

    ''' <summary>
    ''' Linear scan for an exact, case-sensitive email match. The first match wins, and String.Empty
    ''' means no match.
    ''' </summary>
    Private Function CheckForDuplicate(ByVal email As String) As String

        Try

            For Each kvp As KeyValuePair(Of String, String) In contactsListByEmail

                If String.Equals(kvp.Value, email) Then
                    Return kvp.Key
                End If

            Next

            Return String.Empty

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try

        Return String.Empty

    End Function

    ''' <summary>
    ''' Sends one deleteLeads request listing every id in toBeDeleted. The outcome is only logged.
    ''' </summary>
    Private Sub DeleteImportedContacts(ByVal url As String)

        Dim request As RestSharp.RestRequest = Nothing
        Dim Response As IRestResponse

        Dim deleteRequestTemplate As String = "{'method':'deleteLeads','params':{'objects':[X]},'id':111}"
        Dim reqString As String = deleteRequestTemplate.Replace("'", Chr(34))
        Dim listString As StringBuilder

        Try

            listString = New StringBuilder With {.Capacity = 5000}

            For Each key As String In toBeDeleted

                ' Ids a and b produce {'id':'a'},{'id':'b'}, with a trailing comma.
                listString.Append("{'id':'" & key.ToString & "'},")
            Next

            ' Cuts off the trailing comma and places the list into the template. The quotes are
            ' converted afterward so the ids get JSON double quotes too.
            reqString = deleteRequestTemplate.Replace("X", listString.ToString.Substring(0, listString.ToString.LastIndexOf(",")))
            reqString = reqString.Replace("'", Chr(34))

            Dim client As New RestClient(url)

            request = New RestRequest(Method.POST)
            request.AddParameter("application/json", reqString, ParameterType.RequestBody)

            Response = client.Execute(request)

            If Not String.Equals(Response.StatusCode.ToString.ToLower(), "ok") Then
                RRdata.EventLog1.WriteEntry("SS Delete failed " & Response.StatusCode.ToString)
                Exit Sub
            Else
                RRdata.EventLog1.WriteEntry("SS Leads Deleted OK")
            End If

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SS Delete failed " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a key from a six-digit random number, a dash, a four-digit random number, a dash,
    ''' then the two-digit year directly followed by the day of the year.
    ''' </summary>
    Public Function GetStringKey() As String

        Try
            ' Random.Next excludes its upper bound, so the parts range over 100000–999998 and
            ' 1000–9998.
            Return RRdata.RandomNo.Next(100000, 999999).ToString & "-" & RRdata.RandomNo.Next(1000, 9999).ToString & "-" & Date.Today.ToString("yy") & Date.Today.DayOfYear.ToString
        Catch ex As Exception
            ' If building the key throws, the current time as an OLE Automation date string is
            ' used instead.
            Return Now.ToOADate.ToString
        End Try

    End Function


End Class
