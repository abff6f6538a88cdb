' Matches CV summary files on disk to skills and records each match in SQL Server. Each run first
' caches the summary attachments and the existing contact-skill pairs. For each skill it then
' builds a Windows Search full-text query from the skill and its aliases and runs it over the
' CVSummaries folder. It maps each hit's filename to an attachment Id and inserts a SkillInstances
' row with the hit count. The full run covers type-0 skills not journaled in the last 30 days and
' then recomputes HasSkills in bulk, while the partial run covers named skills and flags HasSkills
' per contact.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Text
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Messaging
Imports System.IO
Public Class ReSkill2
    ''' <summary>
    ''' Shared view over the cached SkillAliases table; each skill loop resets its RowFilter to that
    ''' skill's Id before reading aliases.
    ''' </summary>
    Dim dvAliases As New DataView(RRdata.dsClientData.Tables("SkillAliases"))
    ''' <summary>
    ''' Contact-skill pairs that existed when the run began, which AddSkillInstance uses to skip
    ''' duplicate inserts.
    ''' </summary>
    Dim dtSkillInstances As DataTable
    Dim candidateCount As Integer = 0
    ''' <summary>
    ''' Skill names the full run skips; filled from the journal and added to as skills are
    ''' processed, and, being a field, kept across calls on the same instance.
    ''' </summary>
    Dim SkillsProcessed As New List(Of String)
    ''' <summary>
    ''' Id and Filename of summary attachments, used to map search hits back to an Id.
    ''' </summary>
    Dim dtAttachments As DataTable
    ''' <summary>
    ''' Returns the number of skills searched, not the number of instances inserted; after an
    ''' exception it returns the count reached so far.
    ''' </summary>
    Public Function ReSkill() As Integer
        Dim SkillsAdded As Integer = 0
        Dim contactFileNames As New List(Of String)
        Dim dtHiddenSummaries As DataTable = Nothing
        RRdata.EventLog1.WriteEntry("Full ReSkill Started")
        Try
            If RRdata.dsClientData.Tables("Skills").Rows.Count = 0 Then
                RRdata.EventLog1.WriteEntry("ReSkill: There are no Skills in the Skills table")
                Return 0
            End If
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                ' The journal must load first, because the loop relies on SkillsProcessed to skip
                ' skills handled in the last 30 days.
                GetSkillsFromJournal(cn)
                RRdata.EventLog1.WriteEntry("ReSkill: Number of skills previously processed " + SkillsProcessed.Count.ToString)
                GetSummaryAttachments(cn)
                GetSkillInstances(cn)
                Dim sbQuery As New System.Text.StringBuilder
                For Each row As DataRow In RRdata.dsClientData.Tables("Skills").Rows
                    ' Only skills with SkillType 0 are searched, the same filter GetSkillId
                    ' applies in the partial run.
                    If row("SkillType") <> 0 Then Continue For
                    If SkillsProcessed.Contains(row("Skill").ToString.Trim) Then Continue For
                    SkillsProcessed.Add(row("Skill").ToString)
                    ' The journal entry is written before searching, so a skill whose search fails
                    ' or finds nothing is still skipped by later full runs within 30 days.
                    SkillToJournal(row("Skill").ToString.Trim, row(0).ToString, cn)
                    SkillsAdded += 1
                    sbQuery.Length = 0
                    ' The query is the quoted skill name ORed with each quoted alias, e.g. skill
                    ' Java with alias J2EE gives "Java" OR "J2EE".
                    sbQuery.Append(SearchPhrase(row("Skill").ToString.Trim))
                    dvAliases.RowFilter = String.Format("SkillId = '{0}'", row(0).ToString.Trim)
                    If dvAliases.Count > 0 Then
                        For Each drv As DataRowView In dvAliases
                            sbQuery.Append(" OR " + SearchPhrase(drv("SkillAlias").ToString.Trim))
                        Next
                    End If
                    If dtHiddenSummaries IsNot Nothing Then dtHiddenSummaries.Dispose()
                    dtHiddenSummaries = WDS3Search("CVSummaries", sbQuery.ToString)
                    ' No hits, including a failed search that returned an empty table, moves
                    ' straight on to the next skill.
                    If dtHiddenSummaries.Rows.Count = 0 Then Continue For
                    ' contactFileNames holds the Ids already matched for this skill, so several
                    ' hits mapping to the same Id insert only one instance.
                    contactFileNames.Clear()
                    For Each row2 As DataRow In dtHiddenSummaries.Rows
                        Dim filename As String = row2("System.Filename").ToString
                        ' Hits whose filename matches no cached attachment give an empty Id and
                        ' are ignored.
                        Dim ContactId As String = GetContactId(filename, cn)
                        If String.IsNullOrEmpty(ContactId) = False Then
                            If contactFileNames.Contains(ContactId) = False Then
                                contactFileNames.Add(ContactId)
                                AddSkillInstance(ContactId, row(0), row2("System.Search.HitCount"), cn)
                            End If
                        End If

                    Next
                    RRdata.EventLog1.WriteEntry("Re-Skill: Skill " + row("Skill").ToString.Trim + " completed")
                Next
                ' Runs after all inserts so that HasSkills reflects the instances added in this
                ' pass.
                SetHasSkills(cn)
                cn.Close()
            End Using
            Return SkillsAdded
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Full Re-Skill " + ex.ToString)
            Return SkillsAdded
        End Try
    End Function
    ''' <summary>
    ''' Searches only the named skills; names that don't match a type-0 skill are skipped and not
    ''' counted. It neither reads nor writes the journal, so recently processed skills are searched
    ''' again.
    ''' </summary>
    Public Function ReSkill(skillsList As ArrayList) As Integer
        Dim SkillsAdded As Integer = 0
        Dim contactFileNames As New List(Of String)
        Dim dtHiddenSummaries As DataTable = Nothing
        RRdata.EventLog1.WriteEntry("Partial ReSkill Started")
        Try
            If skillsList.Count = 0 Then
                RRdata.EventLog1.WriteEntry("Partial Re-Skill: There are no Skills in the list")
                Return 0
            End If
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                GetSkillInstances(cn)
                GetSummaryAttachments(cn)
                Dim sbQuery As New System.Text.StringBuilder
                Dim skillId As String
                For Each skill As String In skillsList
                    skillId = GetSkillId(skill)
                    If String.IsNullOrEmpty(skillId) Then Continue For
                    SkillsAdded += 1
                    sbQuery.Length = 0
                    sbQuery.Append(SearchPhrase(skill))
                    dvAliases.RowFilter = String.Format("SkillId = '{0}'", skillId)
                    If dvAliases.Count > 0 Then
                        For Each drv As DataRowView In dvAliases
                            sbQuery.Append(" OR " + SearchPhrase(drv("SkillAlias").ToString.Trim))
                        Next
                    End If
                    If dtHiddenSummaries IsNot Nothing Then dtHiddenSummaries.Dispose()
                    dtHiddenSummaries = WDS3Search("CVSummaries", sbQuery.ToString)

                    If dtHiddenSummaries.Rows.Count = 0 Then Continue For
                    contactFileNames.Clear()
                    For Each row2 As DataRow In dtHiddenSummaries.Rows
                        Dim filename As String = row2("System.Filename").ToString
                        Dim ContactId As String = GetContactId(filename, cn)
                        If String.IsNullOrEmpty(ContactId) = False Then
                            If contactFileNames.Contains(ContactId) = False Then
                                contactFileNames.Add(ContactId)
                                AddSkillInstance(ContactId, skillId, row2("System.Search.HitCount"), cn)
                                ' Flags each matched contact directly instead of recomputing in
                                ' bulk, so every other contact keeps its current HasSkills value.
                                SetHasSkills(ContactId, cn)
                            End If
                        End If
                    Next
                    RRdata.EventLog1.WriteEntry("Re-Skill: Skill " + skill + " completed")
                Next
                Return SkillsAdded
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Partial Re-Skill " + ex.ToString)
            Return SkillsAdded
        End Try
    End Function
    ''' <summary>
    ''' Replaces dtAttachments with the Id and Filename of every attachment whose AttachmentType is
    ''' 4 or 63; both columns are declared as String before the fill.
    ''' </summary>
    Private Sub GetSummaryAttachments(ByRef connection As SqlConnection)
        dtAttachments = New DataTable
        Dim dc As New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "Id"
        dtAttachments.Columns.Add(dc)
        dc = New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "Filename"
        dtAttachments.Columns.Add(dc)
        Dim sqlstring As String = "Select Id, Filename From Attachments Where AttachmentType =4 OR AttachmentType=63"
        Dim da As New SqlDataAdapter(sqlstring, connection)
        da.Fill(dtAttachments)
        da.Dispose()
    End Sub
    ''' <summary>
    ''' Replaces dtSkillInstances with the existing ContactId-SkillId pairs, limited to contacts
    ''' whose Descriptor is 2.
    ''' </summary>
    Private Sub GetSkillInstances(ByRef connection As SqlConnection)
        dtSkillInstances = New DataTable
        Dim dc As New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "ContactId"
        dtSkillInstances.Columns.Add(dc)
        dc = New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "SkillId"
        dtSkillInstances.Columns.Add(dc)
        Dim sqlstring As String = "SELECT Contacts.ContactId, SkillInstances.SkillId FROM SkillInstances INNER JOIN " +
        " Contacts ON SkillInstances.ObjectId = Contacts.ContactId WHERE (Contacts.Descriptor = 2)"
        Dim da As New SqlDataAdapter(sqlstring, connection)
        da.Fill(dtSkillInstances)
        da.Dispose()
    End Sub
    ''' <summary>
    ''' Adds to SkillsProcessed the Text of each Event 26 journal row dated 30 days ago or later,
    ''' which are the rows SkillToJournal writes. On error the list keeps whatever was read before
    ''' the failure.
    ''' </summary>
    Private Sub GetSkillsFromJournal(ByRef connection As SqlConnection)
        Dim dr As SqlDataReader = Nothing
        Try
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = String.Format("SELECT Text FROM Journal WHERE (Event = 26) AND (EventDate >= '{0}')", DateTime.Today.AddDays(-30).Date.ToString("yyyy-MM-dd"))
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    SkillsProcessed.Add(dr(0).ToString.Trim)
                End While

            End If
            dr.Close()
            cmd.Dispose()
            dr.Dispose()

        Catch ex As Exception
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            RRdata.EventLog1.WriteEntry("GetSkillsFromJournal " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets HasSkills to False for every Descriptor 2 contact, then sets it to True for those
    ''' with a SkillInstances row; the reset must come first, or contacts that lost all their
    ''' instances would stay True.
    ''' </summary>
    Private Sub SetHasSkills(ByRef connection As SqlConnection)
        Try
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = "Update Contacts Set HasSkills = 'False' Where Descriptor = 2"
            cmd.ExecuteScalar()
            cmd.CommandText = "Update Contacts Set HasSkills = 'True' Where Descriptor= 2 AND Exists (Select * From SkillInstances where Contacts.Contactid=ObjectId)"
            cmd.ExecuteScalar()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SetHasSkills " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets HasSkills to True for one contact; it never clears the flag.
    ''' </summary>
    Private Sub SetHasSkills(ByVal Id As String, ByVal connection As SqlConnection)
        Try
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = "UPDATE Contacts SET HasSkills = 'True' WHERE (ContactId = @ContactId)"
            cmd.Parameters.AddWithValue("@ContactId", If(Id, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SetHasSkills " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes an Event 26 journal row holding the trimmed skill name, dated today as yyyy-MM-dd,
    ''' which GetSkillsFromJournal later reads back so the skill is skipped.
    ''' </summary>
    Private Sub SkillToJournal(ByVal skill As String, ByVal skillId As String, ByRef connection As SqlConnection)
        Try
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = "Insert Into Journal (EventId, EventDate, Event, Text, EntityId) Values (@EventId, @EventDate, 26, @Text, @EntityId)"
            cmd.Parameters.AddWithValue("@EventId", GetStringKey())
            cmd.Parameters.AddWithValue("@EventDate", DateTime.Today.ToString("yyyy-MM-dd"))
            cmd.Parameters.AddWithValue("@Text", skill.Trim)
            cmd.Parameters.AddWithValue("@EntityId", If(skillId, ""))
            cmd.ExecuteScalar()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SkillToJournal " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first column of the first type-0 Skills row whose name matches exactly, or
    ''' Nothing when none matches or the lookup throws; single quotes are doubled for the filter, so
    ''' O'Reilly becomes O''Reilly.
    ''' </summary>
    Private Function GetSkillId(ByVal skill As String) As Object
        Try
            Dim drc() As DataRow = RRdata.dsClientData.Tables("Skills").Select(String.Format("Skill = '{0}' AND SkillType = 0", skill.Replace("'", "''")))
            If drc.Length > 0 Then
                Return drc(0)(0)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Re-Skill GetSkillId " + ex.ToString)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the Id of the first cached attachment whose Filename equals the trimmed filename, or
    ''' an empty string when none matches or the filter fails.
    ''' </summary>
    Private Function GetContactId(ByVal filename As String, ByRef connection As SqlConnection) As String
        Dim Id As String = Nothing
        Try
            Dim drc() As DataRow = dtAttachments.Select(String.Format("Filename = '{0}'", filename.Trim.Replace("'", "''")))
            If drc.Length > 0 Then
                Return drc(0)(0).ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AddSkills/GetContactId " + ex.ToString + " " + Id)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Returns True when Contacts has a row with this ContactId; a missing row or any error gives
    ''' False.
    ''' </summary>
    Private Function CheckContact(ByVal Id As String, ByRef connection As SqlConnection) As Boolean
        Dim ContactId As String
        Try
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = "Select ContactId FROM Contacts WHERE (ContactId = @ContactId)"
            cmd.Parameters.AddWithValue("@ContactId", If(Id, ""))
            ContactId = cmd.ExecuteScalar
            cmd.Dispose()
            If String.IsNullOrEmpty(ContactId) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AddSkillsCheckContact " + ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The cache is filled once per run and this method doesn't add to it, so the check only sees
    ''' pairs that existed when the run began.
    ''' </summary>
    Private Sub AddSkillInstance(ByVal Id As String, ByVal SkillId As String, ByVal hitCount As Integer, ByVal connection As SqlConnection)
        'Check if Skill Instance already exists
        Try
            If dtSkillInstances.Select(String.Format("ContactId = '{0}' AND SkillId = '{1}'", Id, SkillId)).Length > 0 Then
                Exit Sub
            End If
            Dim cmd As New SqlCommand("", connection)
            cmd.CommandText = "Insert Into SkillInstances (SkillInstId, ObjectId, SkillId, HitsCount) Values(@SkillInstId, @ObjectId, @SkillId, @HitsCount)"
            cmd.Parameters.AddWithValue("@SkillInstId", GetStringKey())
            cmd.Parameters.AddWithValue("@ObjectId", If(Id, ""))
            cmd.Parameters.AddWithValue("@SkillId", If(SkillId, ""))
            cmd.Parameters.AddWithValue("@HitsCount", hitCount)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AddSkillsInstance " + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Six random digits, four random digits, then years since 2000 followed by the unpadded day of
    ''' year, e.g. year offset 24 and day 5 give 123456-7890-245. If this throws, the current time
    ''' as an OLE Automation date string is returned.
    ''' </summary>
    Public Function GetStringKey() As String
        Try
            Return RRdata.RandomNo.Next(100000, 999999).ToString + "-" + RRdata.RandomNo.Next(1000, 9999).ToString + "-" + (DateTime.Now.Year - 2000).ToString + (DateTime.Now.DayOfYear).ToString
        Catch ex As Exception
            Return Now.ToOADate.ToString
        End Try
    End Function
    ''' <summary>
    ''' Queries the Windows Search system index for files under RRdata.RSFolder joined directly with
    ''' folder, returning filename, dates, paths and hit count. Any failure is logged and yields an
    ''' empty table, which callers treat as no hits.
    ''' </summary>
    Private Function WDS3Search(ByVal folder As String, ByVal searchString As String) As DataTable
        Dim adapter As OleDbDataAdapter
        Dim dt As New DataTable("SearchResults")
        Try
            Dim sReq As String = String.Format("Select System.filename, system.datecreated, system.ItemFolderPathDisplay, system.ItemPathDisplay, system.search.hitcount FROM SYSTEMINDEX..SCOPE() WHERE ""SCOPE"" = 'file:{0}{1}' AND CONTAINS ('{2}')", QuoteLiteral(RRdata.RSFolder), QuoteLiteral(folder), QuoteLiteral(searchString))
            Using cn As New OleDbConnection("Provider=Search.CollatorDSO;Extended Properties='Application=Windows';")
                Try
                    cn.Open()
                    adapter = New OleDbDataAdapter(sReq, cn)
                    adapter.Fill(dt)
                    cn.Close()
                    adapter.Dispose()
                Catch ex As Exception
                    RRdata.EventLog1.WriteEntry("AddSkills/WDS V4 Error in " + searchString + " " + ex.ToString)
                    dt.Clear()
                End Try
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AddSkills/WDS V3 error " + ex.ToString)
            dt.Clear()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Wraps text in double quotes and doubles any inner quote so CONTAINS treats it as one phrase,
    ''' e.g. say "hi" becomes "say ""hi""".
    ''' </summary>
    Private Function SearchPhrase(ByVal text As String) As String
        Return Chr(34) + If(text, "").Replace(Chr(34), Chr(34) + Chr(34)) + Chr(34)
    End Function
    ''' <summary>
    ''' Doubles single quotes so the value stays inside a SQL string literal; Nothing becomes an
    ''' empty string.
    ''' </summary>
    Private Function QuoteLiteral(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return value.ToString.Replace("'", "''")
    End Function

End Class
