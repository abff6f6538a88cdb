Imports System.Data.SqlClient
Imports System.Text
Imports System.Threading

''' <summary>
''' Loads contacts, companies, vacancies and their related rows from SQL Server into copies of
''' shared schema DataSets, and returns them. Deriving from MarshalByRefObject lets callers in
''' another application domain use an instance by reference rather than by copy. Each public method
''' opens its own connection. Private helpers log their own errors and swallow them, so one failed
''' query leaves its table empty and the later queries still run.
''' </summary>
Public Class RSFunctions1
    Inherits MarshalByRefObject

    Private dt As DataTable = New DataTable

    ''' <summary>
    ''' Maps both Nothing and DBNull to the default of T: 0 for Integer, False for Boolean, Nothing
    ''' for String. Any other value goes through CType, which throws if it cannot be converted to T.
    ''' </summary>
    Public Shared Function ConvertFromDBVal(Of T)(obj As Object) As T
        If obj Is Nothing OrElse obj Is DBNull.Value Then
            Return Nothing
        Else
            Return CType(obj, T)
        End If
    End Function

    ''' <summary>
    ''' Builds the full record for one contact. It clones the dsSubSet schema so the caller gets a
    ''' private set of empty tables, fills the contact row first, and then loads related tables
    ''' according to the contact's type. On an unexpected error it logs the error and returns
    ''' whatever was filled up to that point.
    ''' </summary>
    Public Function GetContactSet(Id As String) As DataSet
        Dim ds As DataSet = Nothing
        Dim dr As DataRow
        Try
            ds = dsSubSet.Clone
            Using connection = New SqlClient.SqlConnection(ConnectString)
                ' An empty Id means a new contact. The result holds one Contacts row with a
                ' generated key in column 0, and the connection is never opened.
                If Id = "" Then
                    dr = ds.Tables("Contacts").NewRow
                    dr.Item(0) = GetStringKey("Contacts")
                    ds.Tables("Contacts").Rows.Add(dr)
                    Return ds
                End If
                connection.Open()
                GetContactItem(Id, ds, connection)
                ' If the Id matches no row, the caller gets an empty schema set and no related
                ' tables are queried.
                If ds.Tables("Contacts").Rows.Count = 0 Then
                    Return ds
                End If
                ' Row 0 is the requested contact because it was added first. Client contacts added
                ' later in the type 2 branch go after it, so dr and GetInterviews still see the
                ' requested contact.
                dr = ds.Tables("Contacts").Rows(0)
                GetLogs(Id, ds, connection)

                ' Column 1 of the contact row chooses which related tables are loaded. Value 1
                ' loads addresses, vacancies, terms and vacancy attachments; value 2 loads
                ' candidate list, details, bank and reference rows. Any other value loads only the
                ' common tables below.
                Select Case dr.Item(1)
                    Case 1
                        GetAddresses(Id, ds, connection)
                        GetVacancies(Id, ds, connection)
                        GetClientTerms(Id, ds, connection)
                        GetClientAttachmentmentsToVacancy(Id, ds, connection)
                    Case 2
                        GetCandidatesList(Id, ds, connection)
                        GetCandidateDetails(Id, ds, connection)
                        GetBankDetails(Id, ds, connection)
                        GetRefDetails(Id, ds, connection)
                        Dim dt = ds.Tables("CandidatesList2")
                        ' Candidate list rows with a ClientId but no JobNumber refer to another
                        ' contact. That contact is appended to Contacts, and the Find call skips
                        ' any contact already loaded. Find needs a primary key on the Contacts
                        ' table of the schema.
                        If dt.Rows.Count > 0 And dt.Columns.Contains("ClientId") Then
                            For Each row As DataRow In dt.Rows
                                If row.Item("JobNumber").ToString = "" And row.Item("ClientId").ToString <> "" Then
                                    If ds.Tables("Contacts").Rows.Find(row.Item("ClientId")) Is Nothing Then
                                        GetContactItem(row.Item("ClientId").ToString, ds, connection)
                                    End If
                                End If
                            Next
                        End If
                End Select

                GetAttachments(Id, ds, connection)
                GetInterviews(Id, ds, connection)
                GetVacancies(Id, ds, connection)

                ' Notes are fetched only when the stored text has exactly 3500 characters. Shorter
                ' or longer text never triggers the Notes query.
                If dr.Item("Comments").ToString.Length = 3500 Then
                    GetNotes(Id, ds, connection)
                End If

                ' GetSkillInstances both loads the skill rows and reports whether any exist, so
                ' HasSkills is recomputed here instead of being trusted from the stored row.
                dr.Item("HasSkills") = GetSkillInstances(Id, ds, connection)

                ' Segment and sector rows are loaded only when the cloned schema contains those
                ' tables, so schemas without them skip the queries.
                If ds.Tables.Contains("SgmtInstances") Then
                    GetSegments(Id, ds, connection)
                End If
                GetHotList(Id, ds, connection)

                If ds.Tables.Contains("SectorInstances") Then
                    GetSectors(Id, ds, connection)
                End If

                connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetContactSet error: " & ex.ToString)
        End Try
        Return ds

    End Function

    ''' <summary>
    ''' Reads at most one contact row and appends it to ds.Tables("Contacts"). If there is no match,
    ''' nothing is added. The reader is closed in both paths because the shared connection can have
    ''' only one open reader at a time.
    ''' </summary>
    Private Sub GetContactItem(Id As String, ByRef ds As DataSet,
                   ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("Contacts", connection)
            command.CommandText = "Select * FROM Contacts WHERE (ContactId = @Id)"
            ' A Nothing Id is sent as an empty string, which matches no key. The same guard
            ' appears in every parameterised helper below.
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader

            If rdr.HasRows Then
                rdr.Read()
                AddDataRow(rdr, ds.Tables("Contacts"))
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetContactItem: " & ex.ToString)
        End Try
    End Sub



    ''' <summary>
    ''' Copies the reader's current record into a new row by position: the table column with ordinal
    ''' n receives reader field n. For example, the table's fourth column is filled from rdr(3)
    ''' whatever its name. The SELECT * column order must therefore line up with the schema's column
    ''' order. A reader with fewer fields throws, and the calling helper catches it.
    ''' </summary>
    Private Sub AddDataRow(ByRef rdr As SqlClient.SqlDataReader, ByRef table As DataTable)
        Dim row As DataRow = table.NewRow
        Dim ord As Integer
        For Each col As DataColumn In table.Columns
            ord = col.Ordinal
            row(col.ColumnName) = rdr(ord)
        Next
        table.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Appends every hot list row whose ObjectId equals Id. Fill adds to rows already in the table,
    ''' so GetAllHotLists can add more rows later.
    ''' </summary>
    Private Sub GetHotList(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)

        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM HotLists Where ObjectId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("HotLists"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetHotlist: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads at most one candidate row for the contact, the same way GetContactItem reads the
    ''' contact itself.
    ''' </summary>
    Private Sub GetCandidateDetails(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("Candidates", connection)
            command.CommandText = "Select * FROM Candidates WHERE (ContactId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                rdr.Read()
                AddDataRow(rdr, ds.Tables("Candidates"))
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If

            EventLog1.WriteEntry("GetCandidateDetails: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Notes for a contact, company or vacancy. The three set builders pass their own key as
    ''' ContactId.
    ''' </summary>
    Private Sub GetNotes(ID As String, ByRef ds As DataSet, ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM Notes Where ContactId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(ID, ""))

            adp.Fill(ds.Tables("Notes"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetNotes: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when at least one SkillInstances row exists for Id and all of them were
    ''' read. A zero count returns False before the row query runs, and any error returns False
    ''' after logging.
    ''' </summary>
    Private Function GetSkillInstances(Id As String, ByRef ds As DataSet,
                            ByRef connection As SqlClient.SqlConnection) As Boolean
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim count As Integer = 0
            Dim cmd = connection.CreateCommand
            cmd.CommandText = "Select Count(*) From SkillInstances Where (ObjectId = @Id)"
            cmd.Parameters.AddWithValue("@Id", If(Id, ""))
            ' ExecuteScalar returns an Object holding the count; the assignment converts it to
            ' Integer.
            count = cmd.ExecuteScalar
            cmd.Dispose()
            If count = 0 Then
                Return False
            End If

            Dim command As New SqlClient.SqlCommand("SkillInstances", connection)
            command.CommandText = "Select * FROM SkillInstances WHERE (ObjectId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                ' Unlike the single-row helpers, this loop appends every matching record.
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("SkillInstances"))
                End While
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()

            Return True
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If

            EventLog1.WriteEntry("GetSkillInstances: " & ex.ToString)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Appends every segment row for Id. GetCompanyContacts calls it once per contact, so rows for
    ''' many objects can build up in one table.
    ''' </summary>
    Private Sub GetSegments(Id As String, ByRef ds As DataSet,
                            ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("SgmtInstances", connection)
            command.CommandText = "Select * FROM SgmtInstances WHERE (ObjectId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("SgmtInstances"))
                End While
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetSegments: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends every sector row for Id. It is called only when the schema has a SectorInstances
    ''' table.
    ''' </summary>
    Private Sub GetSectors(Id As String, ByRef ds As DataSet,
                           ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("SectorInstances", connection)
            command.CommandText = "Select * FROM SectorInstances WHERE (ObjectId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("SectorInstances"))
                End While
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetSectors: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the candidate list entries that belong to a contact. GetShortList reads the same table
    ''' keyed by JobNumber instead.
    ''' </summary>
    Private Sub GetCandidatesList(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM CandidatesList2 Where ContactId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("CandidatesList2"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("CandidatesList " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the Interviews column to match on from the contact type in column 1 of Contacts row
    ''' 0. That row must already be the requested contact when this runs.
    ''' </summary>
    Private Sub GetInterviews(Id As String, ByRef ds As DataSet,
                  ByRef connection As SqlClient.SqlConnection)
        Try
            Dim dr As DataRow = ds.Tables("Contacts").Rows(0)
            Dim table As String = Nothing
            ' Type 1 matches InterviewerId when the schema has that column and ClientId when it
            ' does not; type 2 matches CandidateId. Only these two values choose a column. For any
            ' other value the query has no column name and the fill throws into the catch below.
            Select Case CInt(dr.Item(1))
                Case 1
                    If ds.Tables("Interviews").Columns.Contains("InterviewerId") Then
                        table = "InterviewerId"
                    Else
                        table = "ClientId"
                    End If
                Case 2
                    table = "CandidateId"
            End Select
            Dim adp As New SqlClient.SqlDataAdapter(String.Format("Select * FROM Interviews Where {0} = @Id",
                                                                  table), connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("Interviews"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("Interviews " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads attachments whose Id column equals the given key. The company and vacancy builders
    ''' reuse this with their own keys.
    ''' </summary>
    Private Sub GetAttachments(Id As String, ByRef ds As DataSet,
                               ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("Attachments", connection)
            command.CommandText = "Select * FROM Attachments WHERE (Id = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("Attachments"))
                End While
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetAttachments " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds to the same Attachments table the rows that reference Id through Ref, limited to the
    ''' fixed Type and AttachmentType values in the query.
    ''' </summary>
    Private Sub GetClientAttachmentmentsToVacancy(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM Attachments Where Type = 1 AND AttachmentType = 5 AND Ref = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("Attachments"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetClientAttachmentsTVacancy " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends every log item whose ItemId equals Id. GetContactLogs calls it once per contact into
    ''' one shared table.
    ''' </summary>
    Private Sub GetLogs(Id As String, ByRef ds As DataSet,
                        ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("LogItems", connection)
            command.CommandText = "Select * FROM LogItems WHERE (ItemId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader


            If rdr.HasRows Then
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("LogItems"))
                End While
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetLogs " & ex.ToString)
        End Try
    End Sub

    Private Sub GetAddresses(Id As String, ByRef ds As DataSet,
                             ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM Addresses Where ContactId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("Addresses"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetAddresses " & ex.ToString)
        End Try
    End Sub

    Private Sub GetVacancies(Id As String, ByRef ds As DataSet,
                             ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM Vacancies Where ContactId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("Vacancies"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetVacancies " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Bank details are matched by BankDetailsId equal to the contact key, so a contact has at most
    ''' the rows stored under its own Id.
    ''' </summary>
    Private Sub GetBankDetails(Id As String, ByRef ds As DataSet,
                             ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM BankDetails Where BankDetailsId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("BankDetails"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetBankDetails " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reference rows are matched by RefsId equal to the contact key.
    ''' </summary>
    Private Sub GetRefDetails(Id As String, ByRef ds As DataSet,
                             ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM CandidateRefs Where RefsId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("CandidateRefs"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetRefDetails " & ex.ToString)
        End Try
    End Sub

    Private Sub GetClientTerms(Id As String, ByRef ds As DataSet,
                     ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM ClientTerms Where ContactId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("ClientTerms"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetClientTerms " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns only the Contacts table for Id. That table is empty when the Id is not found or the
    ''' query fails, and it is never Nothing.
    ''' </summary>
    Public Function GetContact(Id As String) As DataTable
        Dim ds As DataSet = dsSubSet.Clone
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                GetContactItem(Id, ds, connection)
                connection.Close()
            End Using
        Catch ex As Exception

            EventLog1.WriteEntry("GetContact " & ex.ToString)
        End Try
        Return ds.Tables("Contacts")
    End Function

    ''' <summary>
    ''' Builds the full record for one company along with its contacts, related rows, hot lists and
    ''' branch tree. Username is used only to add that user's hot lists when the company has
    ''' contacts. As in GetContactSet, an empty Id returns one new row with a generated key and no
    ''' database access.
    ''' </summary>
    Public Function GetCompanySet(Id As String, Username As String) As DataSet

        Dim cntc As Integer 'number of contacts attached to a company
        Dim ds As DataSet = dsSubSet.Clone
        Dim dr As DataRow
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                If Id = "" Then
                    dr = ds.Tables("Companies").NewRow
                    dr.Item(0) = GetStringKey("Companies")
                    ds.Tables("Companies").Rows.Add(dr)
                    Return ds
                End If
                connection.Open()
                GetCompanyItem(Id, ds, connection)
                ' Find needs a primary key on Companies. A missing company returns the empty
                ' schema set.
                dr = ds.Tables("Companies").Rows.Find(Id)
                If dr Is Nothing Then
                    Return ds
                End If

                cntc = GetCompanyContacts(Id, ds, connection)
                GetLogs(Id, ds, connection)
                GetAttachments(Id, ds, connection)
                GetAddresses(Id, ds, connection)
                ' Vacancies are matched by company name, not by key. Single quotes are doubled
                ' inside the N'...' literal, so a name O'Neil becomes N'O''Neil'.
                Dim adp As New SqlClient.SqlDataAdapter(String.Format("Select * FROM Vacancies Where Company = N'{0}'",
                                                                  dr.Item("CompanyName").ToString.Replace("'", "''")), connection)
                adp.Fill(ds.Tables("Vacancies"))
                ' As with contacts, notes are fetched only when Description is exactly 3500
                ' characters long.
                If dr.Item("Description").ToString.Length = 3500 Then
                    GetNotes(Id, ds, connection)
                End If

                ' For companies the stored HasSkills flag decides whether skills are loaded. A
                ' null flag counts as no skills.
                If Not dr.IsNull("HasSkills") AndAlso dr.Item("HasSkills") Then
                    GetSkillInstances(Id, ds, connection)
                End If

                If ds.Tables.Contains("SgmtInstances") Then
                    GetSegments(Id, ds, connection)
                End If
                GetHotList(Id, ds, connection)
                ' cntc is the number of Contacts rows that GetCompanyContacts loaded. The user's
                ' general hot lists are added only when it is above zero.
                If cntc > 0 Then
                    GetAllHotLists(Username, ds, connection)
                End If


                If ds.Tables.Contains("SectorInstances") Then
                    GetSectors(Id, ds, connection)
                End If
                ' Runs last so that the BranchCompanies table holds the whole tree below this
                ' company.
                GetBranchTree(Id, ds, connection)

                connection.Close()
            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetCompanySet error: " & ex.ToString)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Collects the log items of every contact key in the list into one LogItems table. An empty
    ''' list returns the empty clone without connecting.
    ''' </summary>
    Public Function GetContactLogs(contacts As ArrayList) As DataTable
        Try
            Dim dt = dsSubSet.Tables("LogItems").Clone
            If contacts.Count = 0 Then
                Return dt
            End If
            ' The clone keeps the name LogItems. Placing it in a DataSet lets GetLogs find it by
            ' that name, and dt receives all the appended rows.
            Dim ds As New DataSet
            ds.Tables.Add(dt)
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()

                ' Each element is cast to String, so the list must hold key strings.
                For Each item As String In contacts
                    GetLogs(item, ds, connection)
                Next
                connection.Close()
            End Using
            Return dt
        Catch ex As Exception
            EventLog1.WriteEntry("GetContactlogs error: " & ex.ToString)
        End Try
        Return dt
    End Function

    Public Function GetBranchList(Id As String) As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks down the branch hierarchy from Id. Each branch row goes both into ds and into a local
    ''' list, and the method then recurses once per branch company found. For example, if A has
    ''' branches B and C, and B has D, the rows are A-B, A-C, then B-D. Recursion stops only at a
    ''' company with no branch rows, so branch links must not form a cycle.
    ''' </summary>
    Private Sub GetBranchTree(Id As String, ByRef ds As DataSet,
                             ByRef connection As SqlClient.SqlConnection)
        Dim CommandTemplate As String = "SELECT BranchCompanies.BranchIndexId, BranchCompanies.CompanyId, BranchCompanies.BranchCompanyId, BranchCompanies.RegDate, Companies.CompanyName, Companies.Location FROM BranchCompanies INNER JOIN Companies ON BranchCompanies.BranchCompanyId = Companies.CompanyId Where BranchCompanies.CompanyId= @Id"

        ' The local list holds only this level's children. ds.Tables("BranchCompanies") collects
        ' rows from every level and so cannot drive the recursion.
        Dim childList As DataTable = dsSubSet.Tables("BranchCompanies").Clone
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand(CommandTemplate, connection)
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                While rdr.Read()
                    AddDataRow(rdr, ds.Tables("BranchCompanies"))
                    AddDataRow(rdr, childList)
                End While
            End If

            ' The reader must be closed before recursing, because each recursive call runs a new
            ' reader on the same connection.
            rdr.Close()
            command.Dispose()
            rdr.Dispose()

            If childList.Rows.Count = 0 Then
                childList.Dispose()
                Return
            End If

            For Each drw As DataRow In childList.Rows
                GetBranchTree(drw.Item("BranchCompanyId").ToString, ds, connection)
            Next
            childList.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            EventLog1.WriteEntry("GetBranchList error: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Reads at most one company row into ds.Tables("Companies"). GetCompanySet and GetCompany
    ''' depend on this to find the company.
    ''' </summary>
    Private Sub GetCompanyItem(Id As String, ByRef ds As DataSet,
                              ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("Companies", connection)
            command.CommandText = "Select * FROM Companies WHERE (CompanyId = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader

            If rdr.HasRows Then
                rdr.Read()
                AddDataRow(rdr, ds.Tables("Companies"))
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If

            EventLog1.WriteEntry("GetCompanyItem: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds every Type 0 hot list owned by the user to the same HotLists table that GetHotList
    ''' filled.
    ''' </summary>
    Private Sub GetAllHotLists(Username As String, ByRef ds As DataSet, ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM HotLists Where Username = @Username AND Type = 0", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Username", If(Username, ""))

            adp.Fill(ds.Tables("HotLists"))
            adp.Dispose()

        Catch ex As Exception
            EventLog1.WriteEntry("GetHotlist: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the company's contacts, meaning rows with Descriptor below 3 that match either the
    ''' trimmed company name or the CompanyId key. It then fills segments and skills for each one
    ''' and, when retrieveContactLogs is set, its logs. It returns the Contacts row count, which in
    ''' a fresh clone equals the number loaded. Any error returns 0.
    ''' </summary>
    Private Function GetCompanyContacts(Id As String, ByRef ds As DataSet,
                                  ByRef connection As SqlClient.SqlConnection) As Integer
        Try
            ' Row 0 is the company just read by GetCompanyItem.
            Dim dr As DataRow = ds.Tables("Companies").Rows(0)
            Dim adp As New SqlClient.SqlDataAdapter(String.Format("Select * FROM Contacts Where Descriptor < 3 AND (Company  = N'{0}' OR CompanyId = @Id)",
                                                                  dr.Item("CompanyName").ToString.Replace("'", "''").Trim), connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))
            adp.Fill(ds.Tables("Contacts"))
            adp.Dispose()
            For Each row As DataRow In ds.Tables("Contacts").Rows
                If retrieveContactLogs Then
                    GetLogs(row(0), ds, connection)
                End If

                GetSegments(row(0), ds, connection)
                ' Each contact's HasSkills is recomputed from its actual skill rows, the same way
                ' GetContactSet does it.
                row("HasSkills") = GetSkillInstances(row(0), ds, connection)
            Next
            Return ds.Tables("Contacts").Rows.Count


        Catch ex As Exception
            EventLog1.WriteEntry("GetCompanyContacts " & ex.ToString)
        End Try
        Return 0
    End Function


    ''' <summary>
    ''' Unlike GetContact, this returns Nothing on an unexpected error rather than an empty table.
    ''' </summary>
    Public Function GetCompany(Id As String) As DataTable
        Try
            Dim ds As DataSet = dsSubSet.Clone
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                GetCompanyItem(Id, ds, connection)
                connection.Close()
            End Using
            Return ds.Tables("Companies")
        Catch ex As Exception
            EventLog1.WriteEntry("GetCompany " & ex.ToString)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the full record for one vacancy: the vacancy row, logs, short list, attachments,
    ''' interviews, optional notes and skills, and segments. An empty Id returns one new row with a
    ''' generated key and opens no connection.
    ''' </summary>
    Public Function GetVacancySet(Id As String) As DataSet
        Dim ds As DataSet = dsSubSet.Clone
        Dim dr As DataRow


        Randomize()

        Try
            If Id = "" Then
                dr = ds.Tables("Vacancies").NewRow
                dr.Item(0) = GetStringKey("Vacancies")
                ds.Tables("Vacancies").Rows.Add(dr)

                Return ds
            End If
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                GetVacancyItem(Id, ds, connection)
                If ds.Tables("Vacancies").Rows.Count = 0 Then
                    Return ds
                End If
                dr = ds.Tables("Vacancies").Rows(0)
                GetLogs(Id, ds, connection)
                GetShortList(Id, ds, connection)
                GetAttachments(Id, ds, connection)
                GetVacancyInterviews(Id, ds, connection)
                ' Notes are fetched only when VacancyDetails is exactly 3500 characters long.
                If dr.Item("VacancyDetails").ToString.Length = 3500 Then
                    GetNotes(Id, ds, connection)
                End If
                If Not dr.IsNull("HasSkills") AndAlso dr.Item("HasSkills") Then
                    GetSkillInstances(Id, ds, connection)
                End If
                ' This call has no table check, so the schema must contain SgmtInstances;
                ' otherwise GetSegments logs the failure.
                GetSegments(Id, ds, connection)
                connection.Close()
            End Using
            Return ds
        Catch ex As Exception
            EventLog1.WriteEntry("GetVacancySet error: " & ex.ToString)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Loads the candidate list entries for one vacancy, matched by JobNumber.
    ''' </summary>
    Private Sub GetShortList(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM CandidatesList2 Where JobNumber = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("CandidatesList2"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("CandidatesList " & ex.ToString)
        End Try
    End Sub

    Private Sub GetVacancyInterviews(Id As String, ByRef ds As DataSet,
                          ByRef connection As SqlClient.SqlConnection)
        Try
            Dim adp As New SqlClient.SqlDataAdapter("Select * FROM Interviews Where VacancyId = @Id", connection)
            adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))

            adp.Fill(ds.Tables("Interviews"))
            adp.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetVacancyInterviews " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads at most one vacancy, matched by JobNumber.
    ''' </summary>
    Private Sub GetVacancyItem(Id As String, ByRef ds As DataSet,
                              ByRef connection As SqlClient.SqlConnection)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Try
            Dim command As New SqlClient.SqlCommand("Vacancies", connection)
            command.CommandText = "Select * FROM Vacancies WHERE (JobNumber = @Id)"
            command.Parameters.AddWithValue("@Id", If(Id, ""))

            rdr = command.ExecuteReader
            If rdr.HasRows Then
                rdr.Read()
                AddDataRow(rdr, ds.Tables("Vacancies"))
            End If

            rdr.Close()
            command.Dispose()
            rdr.Dispose()
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If

            EventLog1.WriteEntry("GetVacancyItem " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Like GetContact, this returns the Vacancies table even when it is empty or the query failed.
    ''' </summary>
    Public Function GetVacancy(Id As String) As DataTable
        Dim ds As DataSet = dsSubSet.Clone
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                GetVacancyItem(Id, ds, connection)
                connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetVacancy " & ex.ToString)
        End Try
        Return ds.Tables("Vacancies")
    End Function
    ''' <summary>
    ''' Builds a key from two random numbers and the current time: six digits from 100000 to 999998,
    ''' a hyphen, four digits from 1000 to 9998, a hyphen, then the two-digit year followed by the
    ''' unpadded day of year. Day 5 adds one digit and day 250 adds three, so keys vary in length.
    ''' If anything throws, the current time as an OLE Automation date string is returned instead.
    ''' </summary>
    Public Function GetStringKey(TableName As String) As String
        Try
            Return RandomNo.Next(100000, 999999).ToString & "-" & RandomNo.Next(1000, 9999).ToString & "-" & System.DateTime.Now.ToString("yy") & System.DateTime.Now.DayOfYear.ToString
        Catch ex As Exception
            Return Now.ToOADate.ToString
        End Try

    End Function


    ''' <summary>
    ''' Returns a full copy of dsClientData, structure and rows, taken while menuLock is held.
    ''' Callers can then use the copy while other code updates the original under the same lock. Any
    ''' error returns Nothing.
    ''' </summary>
    Public Function GetMenuTables() As DataSet
        Try
            Monitor.Enter(Service1.menuLock)
            Dim copySet As DataSet = dsClientData.Copy
            Monitor.Exit(Service1.menuLock)

            Return copySet
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the Desktop rows for one user in a clone of the schema table. On failure the table
    ''' is empty.
    ''' </summary>
    Public Function GetDeskTop(user As String) As DataTable
        Dim adp As SqlClient.SqlDataAdapter
        Dim dt As DataTable = dsDatabase.Tables("Desktop").Clone
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter("Select * FROM Desktop Where UserName = @User", connection)
                adp.SelectCommand.Parameters.AddWithValue("@User", If(user, ""))
                adp.Fill(dt)
                connection.Close()
                adp.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetDeskTop " & ex.ToString)
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' Returns the user's diary rows with Type below 11 and an ItemDate after midnight at the start
    ''' of the day that lies days before now. For example, days = 7 keeps every item from midnight
    ''' seven days ago onward. days = 0 keeps items from midnight today.
    ''' </summary>
    Public Function GetDiary(user As String, days As Integer) As DataTable
        Dim adp As SqlClient.SqlDataAdapter
        Dim dt As DataTable = dsDatabase.Tables("DiaryTable").Clone
        Dim st As Date
        Try
            st = Date.Now.AddDays(-days)
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(String.Format("Select * FROM DiaryTable Where Username = @User AND Type < 11 AND ItemDate > '{0}T00:00:00'", st.ToString("yyyy-MM-dd")), connection)
                adp.SelectCommand.Parameters.AddWithValue("@User", If(user, ""))
                adp.Fill(dt)
                adp.Dispose()
                connection.Close()
            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetDiary " & ex.ToString)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Runs a caller-written WHERE clause against a table named in the dsDatabase schema. A name
    ''' not in that schema returns Nothing without any query.
    ''' </summary>
    Public Function SelectFromTable(Table As String, SearchString As String) As DataTable
        If Not dsDatabase.Tables.Contains(Table) Then
            Return Nothing
        End If

        Dim dt As DataTable = dsDatabase.Tables(Table).Clone
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        stringBuilder.Append(SearchString)
        ' Adds the N prefix to string literals after Like, LIKE and = so that they are sent as
        ' Unicode. For example, Name='Ann' becomes Name= N'Ann'. Literals that already start with
        ' N' are left as they are, and lowercase like is not rewritten.
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")

        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(String.Format("Select * FROM {0} Where {1}", Table, stringBuilder.ToString), connection)
                adp.Fill(dt)
                adp.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            ' The rewritten clause is logged along with the table name, so a failing search can be
            ' reproduced.
            EventLog1.WriteEntry("SelectFromTable " & ex.ToString & "/" & Table & "/" & stringBuilder.ToString)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Runs a full caller-written query into a clone of a schema table. The table name only chooses
    ''' the column layout and must exist in dsDatabase. The command timeout is 180 seconds.
    ''' </summary>
    Public Function SQLQuery(table As String, query As String) As DataTable
        If Not dsDatabase.Tables.Contains(table) Then
            Return Nothing
        End If

        Dim dt As DataTable = dsDatabase.Tables(table).Clone
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        stringBuilder.Append(query)
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")

        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(stringBuilder.ToString, connection)
                adp.SelectCommand.CommandTimeout = 180
                adp.Fill(dt)
                connection.Close()
                adp.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SQLQuery " & ex.ToString & "/" & table & "/" & stringBuilder.ToString)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Runs a full query with no schema table. MissingSchemaAction.Add lets Fill create the columns
    ''' from the result, so the returned table takes its shape from the query.
    ''' </summary>
    Public Function SQLQuery(query As String) As DataTable
        Dim dt As DataTable = New DataTable
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        stringBuilder.Append(query)
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(stringBuilder.ToString, connection)
                adp.SelectCommand.CommandTimeout = 180
                adp.MissingSchemaAction = MissingSchemaAction.Add
                adp.Fill(dt)
                connection.Close()
                adp.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SQLQuery " & ex.ToString & "/" & query)
        End Try
        Return dt
    End Function


    ''' <summary>
    ''' Returns the dsDatabase structure with no rows.
    ''' </summary>
    Public Function GetEmptyDataSet() As DataSet
        Return dsDatabase.Clone
    End Function

    ''' <summary>
    ''' Returns a one-row clone of the named table, with a generated key in column 0. The Clone line
    ''' is outside the Try, so an unknown table name throws to the caller instead of returning
    ''' Nothing.
    ''' </summary>
    Public Function NewEntry(TableName As String) As DataTable
        Dim dt As DataTable = dsDatabase.Tables(TableName).Clone
        Dim dr As DataRow
        Try
            dr = dt.NewRow()
            dr.Item(0) = GetStringKey(TableName)
            dt.Rows.Add(dr)
            Return dt
        Catch ex As Exception
            EventLog1.WriteEntry("NewEntry " & ex.ToString)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads one column of one row as a string. The key column is taken to be column 0 of the
    ''' schema table. A column not in the schema returns Nothing without a query. A database null
    ''' becomes an empty string. No matching row makes ExecuteScalar return Nothing; ToString then
    ''' throws, and after logging the method returns Nothing.
    ''' </summary>
    Public Function GetItem(TableName As String, Id As String, Col As String) As String
        Dim iValue As String = Nothing
        Dim statement As String = Nothing
        Dim command As New SqlCommand
        Try
            Dim primaryKey As String = dsDatabase.Tables(TableName).Columns(0).ColumnName
            If Not dsDatabase.Tables(TableName).Columns.Contains(Col) Then
                Return iValue
            End If
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                command = New SqlClient.SqlCommand("", connection)
                command.CommandText = String.Format("SELECT {0} FROM {1} WHERE {2} = @Id", Col, TableName, primaryKey)
                command.Parameters.AddWithValue("@Id", If(Id, ""))
                statement = command.CommandText
                iValue = command.ExecuteScalar.ToString
                connection.Close()
            End Using
        Catch ex As Exception
            ' statement holds the command text, so the log shows the table, column and key column
            ' that failed.
            EventLog1.WriteEntry("GetItem " & ex.ToString & " " & statement)
        Finally
            If Not command Is Nothing Then
                command.Dispose()
            End If
        End Try

        Return iValue
    End Function

    ''' <summary>
    ''' Reads one date column the same way as GetItem, keying on column 0 of the schema table. When
    ''' the column is not in the schema or the read fails, it returns Date.MinValue, the default for
    ''' Date.
    ''' </summary>
    Public Function GetDateItem(TableName As String, Id As Object, Col As String) As Date
        Dim iValue As Date
        Try
            Dim primaryKey As String = dsDatabase.Tables(TableName).Columns(0).ColumnName
            If Not dsDatabase.Tables(TableName).Columns.Contains(Col) Then
                Return iValue
            End If
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim command As New SqlClient.SqlCommand("", connection)
                command.CommandText = String.Format("SELECT {0} FROM {1} WHERE {2} = @Id", Col, TableName, primaryKey)
                ' Id can be any object; Convert.ToString turns Nothing into an empty string, which
                ' matches no key.
                command.Parameters.AddWithValue("@Id", Convert.ToString(Id))
                iValue = command.ExecuteScalar
                connection.Close()
                command.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetDateItem " & TableName & " " & Col & " " & ex.ToString)
        End Try
        Return iValue
    End Function

    ''' <summary>
    ''' Returns the OperativesTime rows for one ContractId. The table is Nothing only if cloning the
    ''' schema table itself failed.
    ''' </summary>
    Public Function GetOperatives(Id As String) As DataTable
        Dim dt As DataTable = Nothing
        Try
            dt = dsSubSet.Tables("OperativesTime").Clone
            Dim adp As SqlClient.SqlDataAdapter
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter("Select * FROM OperativesTime Where ContractId = @Id", connection)
                adp.SelectCommand.Parameters.AddWithValue("@Id", If(Id, ""))
                adp.Fill(dt)
                connection.Close()
                adp.Dispose()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetOperatives error: " & ex.ToString)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Returns every vacancy with Status 0 together with its candidate list rows. All
    ''' CandidatesList2 rows are loaded into a scratch table, and only the rows whose job number
    ''' matches a loaded vacancy are copied into the result.
    ''' </summary>
    Public Function GetVacanciesSummary() As DataSet
        Dim ds As DataSet = Nothing

        Try
            ds = dsSubSet.Clone

            Dim vacanciesTable = ds.Tables("Vacancies")
            Dim candidatesTable = ds.Tables("CandidatesList2")
            Dim eventsTable As DataTable = ds.Tables("CandidatesList2").Clone
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim adp As New SqlClient.SqlDataAdapter("Select * FROM CandidatesList2", connection)
                adp.Fill(eventsTable)
                adp = New SqlClient.SqlDataAdapter("Select * FROM Vacancies Where Status = 0", connection)
                adp.Fill(vacanciesTable)
                adp.Dispose()
                Dim jobRows() As DataRow
                Dim candRow As DataRow


                For Each vacRow As DataRow In vacanciesTable.Rows
                    ' The filter matches each vacancy's key, column 0, against Jobnumber.
                    ' DataTable.Select compares column names without regard to case, so this finds
                    ' the JobNumber column. A vacancy with no candidates adds nothing.
                    jobRows = eventsTable.Select(String.Format("Jobnumber  = '{0}'", vacRow(0)))
                    If jobRows.Length = 0 Then
                        Continue For
                    End If
                    For Each candRow In jobRows
                        candidatesTable.ImportRow(candRow)
                    Next
                Next
                connection.Close()
                eventsTable.Dispose()
            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetVacanciesSummary error: " & ex.ToString)
        End Try

        Return ds


    End Function

    ''' <summary>
    ''' Builds the open vacancies, their candidate list rows and the candidates' contacts for one
    ''' user's vacancies, or for all users' vacancies when Username is empty. Rows come from scratch
    ''' tables, and only the matching rows are imported into the returned set.
    ''' </summary>
    Public Function InterviewList(Username As String) As DataSet
        Dim candRow As DataRow
        Dim vacRow As DataRow
        Dim OKVacancies As New ArrayList
        Dim ds As DataSet = dsSubSet.Clone

        Dim eventsTable As DataTable = dsDatabase.Tables("CandidatesList2").Clone
        Dim vacanciesTable As DataTable = dsDatabase.Tables("Vacancies").Clone
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim adp As New SqlClient.SqlDataAdapter("Select * FROM CandidatesList2", connection)
                adp.Fill(eventsTable)
                adp = New SqlClient.SqlDataAdapter("Select * FROM Vacancies Where Status = 0", connection)
                adp.Fill(vacanciesTable)
                adp.Dispose()


                For Each candRow In eventsTable.Rows
                    ' Find needs a primary key on the Vacancies schema table. Candidate rows whose
                    ' job is not an open vacancy get Nothing and are skipped.
                    vacRow = vacanciesTable.Rows.Find(candRow.Item("JobNumber").ToString)
                    If Not vacRow Is Nothing AndAlso (vacRow.Item("UserName").ToString = Username Or Username = "") Then
                        ' A null Offered becomes False on the scratch row, so the imported copy
                        ' never carries a null there.
                        If candRow.Item("Offered") Is DBNull.Value Then
                            candRow.Item("Offered") = False
                        End If

                        Dim adp2 As New SqlClient.SqlDataAdapter("Select * FROM Contacts Where ContactId = @Id", connection)
                        adp2.SelectCommand.Parameters.AddWithValue("@Id", candRow.Item("ContactId").ToString)
                        adp2.Fill(ds.Tables("Contacts"))

                        ' A candidate list row is kept only when its contact exists. Otherwise
                        ' neither it nor its vacancy is imported.
                        If ds.Tables("Contacts").Rows.Find(candRow.Item("ContactId")) Is Nothing Then
                            Continue For
                        End If

                        ds.Tables("CandidatesList2").ImportRow(candRow)
                        ' OKVacancies records vacancy keys already imported, so a vacancy with
                        ' several candidates appears only once in the result.
                        If Not OKVacancies.Contains(vacRow(0)) Then
                            ds.Tables("Vacancies").ImportRow(vacRow)
                            OKVacancies.Add(vacRow.Item(0))
                        End If

                    End If

                Next
                connection.Close()
            End Using
            vacanciesTable.Dispose()
            eventsTable.Dispose()

        Catch ex As Exception
            EventLog1.WriteEntry("InterviewList error: " & ex.ToString)
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Returns a narrow contact list for a caller-written WHERE clause, with string literals
    ''' rewritten to N'...' as in SelectFromTable. The Restricted column is selected only when
    ''' hasRestricted is set. On error the table is cleared, so the caller gets an empty
    ''' ContactsIndex table and never partial rows.
    ''' </summary>
    Public Function GetContactsIndex(SearchString As String) As DataTable
        Dim dt As DataTable = New DataTable("ContactsIndex")
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        Dim strQuery As String
        stringBuilder.Append(SearchString)
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")

        If hasRestricted Then
            strQuery = "Select ContactId, Descriptor, DisplayName, Type, LastName, UserName, Company, JobTitle, Postcode, Restricted, Email, Location FROM Contacts Where {0}"
        Else
            strQuery = "Select ContactId, Descriptor, DisplayName, Type, LastName, UserName, Company, JobTitle, Postcode, Email, Location FROM Contacts Where {0}"
        End If
        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(String.Format(strQuery, stringBuilder.ToString), connection)
                adp.TableMappings.Add("Contacts", "ContactsIndex")
                adp.Fill(dt)
                adp.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetContactsIndex " & ex.ToString)
            dt.Clear()
        End Try

        Return dt
    End Function
#Region "Index Tables"
    ''' <summary>
    ''' Returns a narrow company list for a caller-written WHERE clause. The AccessList column is
    ''' included only when hasAccessList is set. Errors clear the table and leave it empty.
    ''' </summary>
    Public Function GetCompaniesIndex(SearchString As String) As DataTable
        Dim dt As DataTable = New DataTable("CompaniesIndex")
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        Dim strQuery As String
        stringBuilder.Append(SearchString)
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")
        If hasAccessList Then
            strQuery = "Select CompanyId, CompanyName, Sector, Location, Restricted, AccessList FROM Companies Where {0}"
        Else
            strQuery = "Select CompanyId, CompanyName, Sector, Location, Restricted FROM Companies Where {0}"
        End If

        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(String.Format(strQuery, stringBuilder.ToString), connection)
                adp.TableMappings.Add("Companies", "CompaniesIndex")
                adp.Fill(dt)
                adp.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("GetCompaniesIndex " & ex.ToString)
            dt.Clear()
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' Returns a narrow vacancy list for a caller-written WHERE clause. AccessList is included
    ''' under the same hasAccessList flag as for companies, and the table is cleared on error.
    ''' </summary>
    Public Function GetVacanciesIndex(SearchString As String) As DataTable
        Dim dt As DataTable = New DataTable("VacanciesIndex")
        Dim stringBuilder As New StringBuilder()
        Dim adp As SqlClient.SqlDataAdapter
        Dim strQuery As String
        stringBuilder.Append(SearchString)
        stringBuilder.Replace("Like '", "Like N'")
        stringBuilder.Replace("LIKE '", "LIKE N'")
        stringBuilder.Replace("= '", "= N'")
        stringBuilder.Replace("LIKE'", "LIKE N'")
        stringBuilder.Replace("='", "= N'")
        If hasAccessList Then
            strQuery = "Select JobNumber, Status, Company, JobTitle, UserName, VacancyId, AccessList FROM Vacancies Where {0}"
        Else
            strQuery = "Select JobNumber, Status, Company, JobTitle, UserName, VacancyId FROM Vacancies Where {0}"
        End If

        Try
            Using connection = New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                adp = New SqlClient.SqlDataAdapter(String.Format(strQuery, stringBuilder.ToString), connection)
                adp.TableMappings.Add("Vacancies", "VacanciesIndex")
                adp.Fill(dt)
                adp.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            dt.Clear()
            EventLog1.WriteEntry("GetVacanciesIndex " & ex.ToString)
        End Try

        Return dt
    End Function

#End Region

    Public Sub StopDataService()

    End Sub





End Class
