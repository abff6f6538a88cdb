Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports GarteLix.RRdata
Public Class WDS1
    Inherits MarshalByRefObject
    ''' <summary>
    ''' Set by ProximitySearch when its result schema has a Distance column, and read by AddDataRow
    ''' to decide whether to write the distance. As instance state, it links those two calls through
    ''' this object.
    ''' </summary>
    Private hasDistance As Boolean = False

    'Implements OLEDB access to Windows Desktop Search index
    Public Function WDS3Search(ByVal folder As String, ByVal searchString As String) As DataTable
        ' The table is returned in every case and is never Nothing. On any failure it is cleared
        ' and the error is logged, so callers only need to test for zero rows. The file name is
        ' the first selected column, and CVSearchContacts reads it by position.
        Dim dt As New DataTable("SearchResults")
        'WDS Search Query
        Try
            ' RSFolder ({0}) and folder ({1}) are joined into the file: scope, {2} is the
            ' full-text CONTAINS argument, and {3} caps the row count at cvSearchLimit. Single
            ' quotes are doubled so they stay inside their literals, e.g. it's becomes it''s. Hits
            ' are ordered by hit count, then by newest creation date.
            Dim Query As String = String.Format("Select Top {3} System.filename, system.datecreated, system.ItemFolderPathDisplay, system.ItemPathDisplay, system.search.rank, system.search.hitcount FROM SYSTEMINDEX..SCOPE() WHERE ""SCOPE"" = 'file:{0}{1}' AND CONTAINS ('{2}') Order By system.search.hitcount DESC, system.datecreated DESC", RSFolder, If(folder, "").Replace("'", "''"), If(searchString, "").Replace("'", "''"), cvSearchLimit)
            ' Search.CollatorDSO is the OLE DB provider for the Windows Search index. The outer
            ' Try catches failures to create the connection, and the inner one catches failures to
            ' open it or run the query.
            Using cn As New OleDbConnection("Provider=Search.CollatorDSO.1;Extended Properties='Application=Windows';")
                Try
                    cn.Open()
                    Dim da As New OleDbDataAdapter(Query, cn)
                    da.Fill(dt)
                    da.Dispose()
                Catch ex As Exception
                    EventLog1.WriteEntry("WDS V4 Error in " & searchString & " " & ex.ToString)
                    ' Clear drops any rows Fill added before the error, so a partial result is
                    ' never returned.
                    dt.Clear()
                End Try
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("WDS V4 not available " & ex.ToString)
            dt.Clear()
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' Turns Windows Search hits into Contacts rows. Each file name is first tried as a contact id,
    ''' with underscores turned into hyphens and .rtf removed, so a_b_c.rtf becomes a-b-c. If no
    ''' contact has that id, Attachments is asked which record owns a file of that name, and that id
    ''' is tried instead. Rows are added in hit order, so the best hits come first.
    ''' </summary>
    Public Function CVSearchContacts(ByVal folder As String, ByVal searchString As String) As DataTable
        ' The clone copies the Contacts schema, including any primary key, which GetContactItem
        ' needs for its Rows.Find duplicate check.
        Dim dtResults As DataTable = dsSubSet.Tables("Contacts").Clone()
        Dim dtFiles As DataTable = Me.WDS3Search(folder, searchString)
        If dtFiles Is Nothing Then Return dtResults
        If dtFiles.Rows.Count = 0 Then Return dtResults
        Dim Id As String
        Dim hitCount As Integer
        Dim dr As SqlDataReader = Nothing
        Try
            Using connection As New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim cmd As New SqlClient.SqlCommand("Attachments", connection)
                Dim cvId As String = ""
                For Each dRow As DataRow In dtFiles.Rows
                    ' DataTable column lookups ignore case, so the provider's casing of the
                    ' hit-count column still matches. A value of -1 marks a hit with no count.
                    If dtFiles.Columns.Contains("System.search.HitCount") Then
                        hitCount = CInt(dRow("System.search.HitCount"))
                    Else
                        hitCount = -1
                    End If
                    Id = CStr(dRow(0))
                    Dim contactId As String = Id.Replace("_", "-").Replace(".rtf", "")
                    ' False means no contact was copied for the file-derived id, so the
                    ' Attachments fallback runs. True also covers a contact already in the
                    ' results, which skips the extra query.
                    If Not GetContactItem(contactId, dtResults, hitCount, connection) Then
                        ' Reset for each hit so an id found for an earlier file is never reused.
                        cvId = ""

                        cmd.CommandText = "Select Id From Attachments Where Filename = @Filename"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Filename", Id)
                        ' Without MARS a connection allows one open reader, so this one is closed
                        ' before GetContactItem runs its own query on the same connection.
                        dr = cmd.ExecuteReader()
                        If dr.HasRows Then
                            dr.Read()
                            ' Only the first matching attachment is used.
                            cvId = CStr(dr.GetSqlString(0))
                        End If
                        dr.Close()
                        If Not String.IsNullOrEmpty(cvId) Then
                            GetContactItem(cvId, dtResults, hitCount, connection)
                        End If
                    End If
                Next
                connection.Close()
                cmd.Dispose()
            End Using
        Catch ex As Exception
            ' After the reader is closed, the rows added before the error are still returned.
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            EventLog1.WriteEntry("CVSearchContacts: " & ex.ToString())
        End Try
        Return dtResults
    End Function
    ''' <summary>
    ''' Copies every Contacts row whose ContactId equals Id into dt. Returns True if a row was
    ''' copied or dt already held that key. Values are taken by position, so column n of dt gets
    ''' column n of SELECT *, and dt's columns must follow the Contacts column order. It uses the
    ''' caller's open connection, which must have no other reader open.
    ''' </summary>
    Private Function GetContactItem(ByVal Id As String, ByRef dt As DataTable, ByVal hitCount As Integer, ByRef connection As SqlConnection) As Boolean
        Dim ok As Boolean = False
        Dim dr As SqlDataReader = Nothing
        Try
            If dt.Rows.Count > 0 Then
                ' An id already present counts as success without a query, so repeated hits on one
                ' contact add it only once.
                If dt.Rows.Find(Id) IsNot Nothing Then Return True
            End If
            Dim cmd As New SqlClient.SqlCommand("Contacts", connection)
            cmd.CommandText = "Select * FROM Contacts WHERE (ContactId = @ContactId)"
            cmd.Parameters.AddWithValue("@ContactId", If(Id, ""))
            dr = cmd.ExecuteReader()
            If dr.HasRows Then
                Dim newRow As DataRow
                Dim i As Integer
                While dr.Read()
                    newRow = dt.NewRow
                    For Each dtColumn As DataColumn In dt.Columns
                        i = dtColumn.Ordinal
                        newRow(dtColumn.ColumnName) = dr.Item(i)
                    Next
                    ' When the schema has HitCount, it replaces the copied value with the search's
                    ' count, e.g. -1 when the search gave none.
                    If dt.Columns.Contains("HitCount") Then
                        newRow("HitCount") = hitCount
                    End If
                    dt.Rows.Add(newRow)
                    ok = True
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
            EventLog1.WriteEntry("GetContactItem: " & ex.ToString())
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Returns records of the chosen table whose grid position lies within, or beyond, a radius
    ''' around a centre postcode. The centre, and any record without a stored GridEast, are resolved
    ''' through GetGeoCodes. Coordinates found for a record are written back with AddGeoCodes on a
    ''' second connection, because the main one is busy with the open reader. Each qualifying record
    ''' is reloaded in full by AddDataRow. Keys read: Database, Radius, Table, CentreCode, Operator
    ''' and optionally TeamCode.
    ''' </summary>
    Public Function ProximitySearch(ByVal proximityParams As Hashtable) As DataTable

        Dim proximityDistance As Integer
        Dim lessThan As Boolean = True
        Dim cx As Integer = 0
        Dim cy As Integer
        Dim whereClause As String = ""
        Dim table As String
        Dim cmd As SqlClient.SqlCommand
        Dim reader As SqlDataReader = Nothing
        Dim maxDistance As Integer
        Dim Id As String = "ContactId"
        Dim dtSearch As DataTable = Nothing

        ' Database picks the postcode table in GetGeoCodes.
        Dim database As Integer = proximityParams("Database")
        'Create a connection for updating Geocodes
        Dim updateconnection As SqlConnection = Nothing
        ' Radius is scaled into grid units, e.g. Radius 10 gives 10 * 1.6 * 1000 = 16000.
        ' Straight-line distances below are compared with that value.
        Try
            'Calculate absolute value of radius in metres
            'The rectangular grid is approximately 1.6 * actual length in miles
            maxDistance = proximityParams("Radius") * 1.6 * 1000
            table = proximityParams("Table")
            ' Clients and Candidates both read Contacts, told apart by Descriptor 1 and 2.
            ' Companies and Vacancies keep their own table name and change the id column. Any
            ' other name is used as given, with ContactId and no filter. With team rules on and a
            ' TeamCode given, only records whose AccessList contains the code as a substring are
            ' kept.
            Select Case proximityParams("Table")
                Case "Clients"
                    table = "Contacts"
                    whereClause = "WHERE (Descriptor = 1)"
                    If proximityParams.ContainsKey("TeamCode") And applyTeamRules Then
                        If Not String.IsNullOrEmpty(proximityParams("TeamCode")) Then
                            whereClause &= String.Format(" And (AccessList Like N'%{0}%')", CStr(proximityParams("TeamCode")).Replace("'", "''"))
                        End If
                    End If
                Case "Candidates"
                    table = "Contacts"
                    whereClause = "WHERE (Descriptor = 2)"
                    If proximityParams.ContainsKey("TeamCode") And applyTeamRules Then
                        If Not String.IsNullOrEmpty(proximityParams("TeamCode")) Then
                            whereClause &= String.Format(" AND (AccessList LIKE N'%{0}%')", CStr(proximityParams("TeamCode")).Replace("'", "''"))
                        End If
                    End If
                Case "Companies"
                    whereClause = ""
                    Id = "CompanyId"
                    If proximityParams.ContainsKey("TeamCode") And applyTeamRules Then
                        If Not String.IsNullOrEmpty(proximityParams("TeamCode")) Then
                            whereClause = String.Format(" Where (AccessList Like N'%{0}%')", CStr(proximityParams("TeamCode")).Replace("'", "''"))
                        End If
                    End If
                Case "Vacancies"
                    Id = "JobNumber"
                    If proximityParams.ContainsKey("TeamCode") And applyTeamRules Then
                        If Not String.IsNullOrEmpty(proximityParams("TeamCode")) Then
                            whereClause = String.Format(" Where (AccessList LIKE N'%{0}%')", CStr(proximityParams("TeamCode")).Replace("'", "''"))
                        End If
                    End If
            End Select
            ' A table name missing from dsSubSet makes this line raise, so the catch returns
            ' Nothing. The clone's TableName later tells AddDataRow which table and id column to
            ' use, so Clients and Candidates both resolve to Contacts and ContactId.
            dtSearch = dsSubSet.Tables(table).Clone
            If dtSearch.Columns.Contains("Distance") Then
                hasDistance = True
            End If
            'Create an additional connection to update GeoCodes
            updateconnection = New SqlConnection(ConnectString)
            ' Closed in Finally, which also runs on the early return below.
            updateconnection.Open()
            Using connection As New SqlConnection(ConnectString)
                connection.Open()
                'Get the grid coordinates of the search centre
                Dim geoCodeHash As System.Collections.Hashtable
                ' An unknown postcode gives an empty Hashtable. A missing key reads as Nothing,
                ' which converts to 0 here, so cx = 0 is the not-found signal.
                geoCodeHash = GetGeoCodes(proximityParams("CentreCode"), database)  ' No coordinates (0) if the postcode is not found
                cx = geoCodeHash("XCoord")
                cy = geoCodeHash("YCoord")
                If cx = 0 Then
                    Return dtSearch
                End If
                'get the contacts in the database
                cmd = New SqlClient.SqlCommand("", connection)
                ' {0} is the table, {1} the filter and {2} the id column. The id is always column
                ' 0, which GetString(0) relies on.
                cmd.CommandText = String.Format("SELECT {2}, Postcode, GridEast, GridNorth FROM {0} {1}", table, whereClause, Id)
                reader = cmd.ExecuteReader()
                'Get the column ordinals, assuming that these are fixed
                Dim gposE, gposN, gE, gN As Integer
                Dim d, r As Double
                Dim pc, cid As String
                gposE = reader.GetOrdinal("GridEast")
                gposN = reader.GetOrdinal("GridNorth")
                While reader.Read()
                    ' NULL grid values count as 0, the same as not geocoded.
                    If reader.IsDBNull(gposE) Then
                        gE = 0
                    Else
                        gE = CInt(reader.Item(gposE))
                    End If
                    If reader.IsDBNull(gposN) Then
                        gN = 0
                    Else
                        gN = CInt(reader.Item(gposN))
                    End If
                    cid = reader.GetString(0)
                    If cid <> "" Then
                        ' Only a missing GridEast triggers a postcode lookup. A successful lookup
                        ' is stored, so later searches read the coordinates from the table.
                        If gE = 0 Then
                            pc = reader.Item("Postcode").ToString.Trim
                            If Not String.IsNullOrWhiteSpace(pc) Then
                                'get the contact's geoCodes
                                Dim cGeoCode As System.Collections.Hashtable
                                cGeoCode = GetGeoCodes(pc, database)    'No coordinates (0) if the postcode is not found
                                gE = cGeoCode("XCoord")
                                gN = cGeoCode("YCoord")
                                ' update the postcode table 
                                If gE <> 0 Then
                                    AddGeoCodes(table, cid, gE, gN, updateconnection)
                                End If
                            End If
                        End If
                        ' Both coordinates must be non-zero, so records with no usable postcode
                        ' are skipped.
                        If (gE <> 0 And gN <> 0) Then
                            ' Calculate distance
                            d = Math.Pow(gE - cx, 2)
                            r = Math.Pow(gN - cy, 2)
                            ' The result is rounded to a whole number of grid units. Offsets of
                            ' 3000 and 4000 give Sqrt(9000000 + 16000000) = 5000. With Radius 10
                            ' (16000) and an operator starting with <, that record is included.
                            proximityDistance = Math.Sqrt(d + r)
                            ' Both bounds are inclusive. An operator starting with neither < nor >
                            ' adds no rows.
                            If proximityParams("Operator").ToString.StartsWith("<") Then
                                If proximityDistance <= maxDistance Then
                                    AddDataRow(cid, dtSearch, proximityDistance)
                                End If
                            ElseIf proximityParams("Operator").ToString.StartsWith(">") Then
                                If proximityDistance >= maxDistance Then
                                    AddDataRow(cid, dtSearch, proximityDistance)
                                End If
                            End If
                        End If
                    End If
                End While
                reader.Close()
                cmd.Dispose()
            End Using
        Catch ex As Exception
            If reader IsNot Nothing Then
                reader.Close()
                reader.Dispose()
            End If
            EventLog1.WriteEntry("Proximity Search " & ex.ToString())
        Finally
            ' Finally closes the update connection after a normal end, an error and the early
            ' return alike.
            If updateconnection IsNot Nothing Then
                updateconnection.Close()
            End If
        End Try
        Return dtSearch
    End Function
    ''' <summary>
    ''' Loads the one record whose id column equals Id and appends it with its distance. It uses a
    ''' fresh connection because the caller's connection has a reader open. Like GetContactItem, it
    ''' copies values by column position. If no record matches, newRow stays Nothing, the next step
    ''' raises, and the error is logged without adding a row.
    ''' </summary>
    Private Sub AddDataRow(ByVal Id As String, ByRef table As DataTable, ByVal distance As Integer)
        Dim newRow As DataRow = Nothing
        Dim dtColumn As DataColumn
        Dim i As Integer
        Dim IdCol As String = "ContactId"
        ' Same mapping as ProximitySearch: ContactId unless the table is Companies or Vacancies.
        If table.TableName = "Companies" Then
            IdCol = "CompanyId"
        ElseIf table.TableName = "Vacancies" Then
            IdCol = "JobNumber"
        End If
        Dim dr As SqlDataReader = Nothing
        Try
            Using connection = New SqlConnection(ConnectString)
                connection.Open()
                Dim cmd As New SqlClient.SqlCommand("", connection)
                'get the first record found in the SQL database
                cmd.CommandText = String.Format("Select * From {0} Where {1} = @Id", table.TableName, IdCol)
                cmd.Parameters.AddWithValue("@Id", If(Id, ""))
                dr = cmd.ExecuteReader()
                'If a record exists, get the contact's details
                If dr.HasRows Then
                    dr.Read()
                    newRow = table.NewRow()
                    For Each dtColumn In table.Columns
                        i = dtColumn.Ordinal
                        newRow(dtColumn.ColumnName) = dr.Item(i)
                    Next
                End If
                dr.Close()
                connection.Close()
                cmd.Dispose()
            End Using
            If hasDistance Then
                ' Grid units divided by 1609 metres per mile, so 5000 becomes about 3.11.
                newRow("Distance") = distance / 1609.0   ' distance in miles
            End If
            newRow.EndEdit()
            table.Rows.Add(newRow)
        Catch ex As Exception
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            EventLog1.WriteEntry("AddDataRow " & ex.ToString())
        End Try
    End Sub
    Public Sub AddGeoCodes(ByVal table As String, ByVal Id As String, ByVal x As Integer, ByVal y As Integer, ByRef connection As SqlClient.SqlConnection)
        Dim dt As String = "ContactId"
        If table = "Companies" Then
            dt = "CompanyId"
        ElseIf table = "Vacancies" Then
            dt = "JobNumber"
        End If
        Try
            Dim cmd As New SqlCommand(String.Format("UPDATE {0} SET GridEast = {1} WHERE ({2} = @Id)", table, x, dt), connection)
            cmd.Parameters.AddWithValue("@Id", If(Id, ""))
            cmd.ExecuteNonQuery()
            cmd.CommandText = String.Format("UPDATE {0} SET GridNorth = {1} WHERE ({2} = @Id)", table, y, dt)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("AddGeoCodes " & ex.ToString)
        End Try
    End Sub
    Public Function GetGeoCodes(ByVal postcode As String) As Hashtable
        ' Uses the default postcode table, as db 0 does.
        Return GetGeoCodes(postcode, 0)
    End Function
    ''' <summary>
    ''' Looks up a postcode's district, grid coordinates, latitude and longitude. db 1 and 2 choose
    ''' alternate tables, and 0 or any other value the default. Only the part before the first space
    ''' is matched, uppercased with apostrophes removed, so "sw1a 1aa" is looked up as SW1A. The
    ''' Hashtable holds five keys only when a row is found. Otherwise, and on any error including a
    ''' null postcode, it is empty.
    ''' </summary>
    Public Function GetGeoCodes(ByVal postcode As String, ByVal db As Integer) As Hashtable
        Dim geoCodes As New Hashtable
        Dim district As String = ""
        Dim cX As Integer = 0
        Dim cY As Integer = 0
        Dim cLat As Double = 0.0
        Dim cLong As Double = 0.0
        Dim dr As SqlDataReader = Nothing
        Dim table As String
        Try
            Select Case db
                Case 0
                    table = "GeoPostCodes"
                Case 1
                    table = "GeoPostCodesD"
                Case 2
                    table = "GeoPostCodesUS"
                Case Else
                    table = "GeoPostCodes"
            End Select
            Dim pc As String() = postcode.ToString().ToUpper.Replace("'", "").Split(" ")
            ' An outward part longer than five characters is rejected before any query runs.
            If pc(0).Length > 5 Then
                Return geoCodes
            End If
            Using connection As New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim cmd As New SqlClient.SqlCommand("", connection)

                cmd.CommandText = String.Format("Select * FROM {1} WHERE (Postcode = N'{0}')", pc(0), table)
                dr = cmd.ExecuteReader()
                ' Only the first matching row is read.
                If dr.Read() Then
                    district = dr("district")
                    cX = dr("XCoord")
                    cY = dr("YCoord")
                    cLat = dr("Latitude")
                    cLong = dr("Longitude")
                Else
                    ' Leaving the Using block still closes the connection on this early return.
                    Return geoCodes
                End If
                geoCodes.Add("District", district)
                geoCodes.Add("XCoord", cX)
                geoCodes.Add("YCoord", cY)
                geoCodes.Add("Latitude", cLat)
                geoCodes.Add("Longitude", cLong)
                dr.Close()
                cmd.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            EventLog1.WriteEntry("GetGeoCodes " & ex.ToString)
        End Try
        Return geoCodes
    End Function

    ''' <summary>
    ''' Prefix search on last name: "Smi" matches Smith and Smithson, and an empty name matches
    ''' every non-null last name. A descriptor of -1 returns all rows; any other value keeps only
    ''' rows with that Descriptor. Rows with a NULL Descriptor therefore appear only for -1. Values
    ''' go by position into the dtContactsIndex layout.
    ''' </summary>
    Public Function ContactsByName(ByVal name As String, ByVal descriptor As Integer) As DataTable
        'Used by Quick Search
        Dim dtResults As DataTable = dtContactsIndex.Clone
        Dim dr As SqlDataReader = Nothing
        Dim newRow As DataRow
        Dim i As Integer
        Try
            Using cn As New SqlConnection(ConnectString)
                cn.Open()
                Dim [cmd] As New SqlCommand("", cn)
                ' hasAccessList decides whether AccessList is selected. Without it, column 10 of
                ' each result row keeps its default.
                If hasAccessList Then
                    cmd.CommandText = "Select ContactId, Descriptor, DisplayName, Type, LastName, Username, Company, JobTitle, EMail, Restricted, AccessList, Location FROM Contacts WHERE (LastName LIKE @Name + N'%')"
                Else
                    cmd.CommandText = "Select ContactId, Descriptor, DisplayName, Type, LastName, Username, Company, JobTitle, Email, Restricted, Location FROM Contacts WHERE (LastName LIKE @Name + N'%')"
                End If
                cmd.Parameters.AddWithValue("@Name", If(name, ""))
                dr = cmd.ExecuteReader(CommandBehavior.Default)
                Dim currentDescriptor As Integer
                While dr.Read()
                    If dr.IsDBNull(1) Then
                        currentDescriptor = -1
                    Else
                        currentDescriptor = CInt(dr.Item(1))
                    End If
                    If descriptor = -1 Or descriptor = currentDescriptor Then
                        newRow = dtResults.NewRow
                        ' Positions follow the index table rather than the SELECT order: 4 takes
                        ' UserName and 5 takes LastName.
                        newRow(0) = dr(0)
                        newRow(1) = dr(1)
                        newRow(2) = dr("DisplayName").ToString()
                        newRow(3) = dr("Type").ToString()
                        newRow(4) = dr("UserName").ToString()
                        newRow(5) = dr("LastName").ToString()
                        newRow(6) = dr("Company").ToString()
                        newRow(7) = dr("JobTitle").ToString
                        newRow(8) = dr("EMail").ToString()
                        newRow(9) = dr("Restricted")
                        If hasAccessList Then
                            newRow(10) = dr("AccessList").ToString()
                        End If
                        newRow(11) = dr("Location").ToString()
                        dtResults.Rows.Add(newRow)
                    End If
                End While
                dr.Close()
                dr.Dispose()
                [cmd].Dispose()
                cn.Close()
            End Using
        Catch ex As Exception
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            EventLog1.WriteEntry("ContactsByName " & ex.ToString())

        End Try
        Return dtResults
    End Function
    ''' <summary>
    ''' Prefix search on company name using the same LIKE pattern as ContactsByName, with no type
    ''' filter. Values go by position into the dtCompaniesIndex layout, and AccessList fills column
    ''' 5 only when hasAccessList is set.
    ''' </summary>
    Public Function CompaniesByName(ByVal name As String) As DataTable
        Dim dtResults As DataTable = dtCompaniesIndex.Clone()
        Dim newRow As DataRow
        Dim dr As SqlDataReader = Nothing
        Try
            'Used by Quick Search
            Using cn As New SqlConnection(ConnectString)
                cn.Open()
                Dim [cmd] As New SqlCommand("", cn)
                If hasAccessList Then
                    cmd.CommandText = "Select CompanyId, CompanyName, Sector, Location, Restricted, AccessList FROM Companies WHERE (CompanyName LIKE @Name + N'%')"
                Else
                    cmd.CommandText = "Select CompanyId, CompanyName, Sector, Location, Restricted FROM Companies WHERE (CompanyName LIKE @Name + N'%')"
                End If
                cmd.Parameters.AddWithValue("@Name", If(name, ""))
                dr = cmd.ExecuteReader()
                While dr.Read()
                    newRow = dtResults.NewRow
                    newRow(0) = dr(0)
                    newRow(1) = dr("CompanyName").ToString
                    newRow(2) = dr("Sector").ToString()
                    newRow(3) = dr("Location").ToString()
                    newRow(4) = dr("Restricted")
                    If hasAccessList Then
                        newRow(5) = dr("Accesslist").ToString()
                    End If
                    dtResults.Rows.Add(newRow)
                End While
                dr.Close()
                dr.Dispose()
                [cmd].Dispose()
                cn.Close()
            End Using
        Catch ex As Exception
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            EventLog1.WriteEntry("CompaniesByName " & ex.ToString())

        End Try
        Return dtResults
    End Function

    ''' <summary>
    ''' Builds a DataSet with the dsSubSet schema. It holds the searches the user may see (their own
    ''' Private ones plus every Public, BuiltIn and Desktop one), each search's items, and the
    ''' user's attachments of three given types. Returns Nothing if dsSubSet has no Searches table,
    ''' if userName is not in Users, or on any error.
    ''' </summary>
    Public Function GetSearches(ByVal userName As String, ByVal teamName As String) As DataSet
        Dim dsResults As DataSet = Nothing
        If Not dsSubSet.Tables.Contains("Searches") Then
            Return Nothing
        End If

        Try
            dsResults = dsSubSet.Clone()
            Dim searchItems As DataTable = dsSubSet.Tables("SearchItems").Clone
            Using connection As New SqlClient.SqlConnection(ConnectString)
                connection.Open()
                Dim da As New SqlClient.SqlDataAdapter("Select * FROM Searches Where (Originator = @Originator AND Access = 'Private') OR (Access = 'Public') OR (Access = 'BuiltIn') OR (Access = 'Desktop')", connection)
                da.SelectCommand.Parameters.AddWithValue("@Originator", If(userName, ""))
                da.Fill(dsResults.Tables("Searches"))
                da.Dispose()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = connection
                Dim daItems As New SqlClient.SqlDataAdapter
                ' One query runs per search. The scratch table is cleared before each fill and
                ' then merged by name, so items accumulate in the result's SearchItems table.
                For Each searchrow As DataRow In dsResults.Tables("Searches").Rows
                    cmd.CommandText = "Select * FROM SearchItems Where SearchId = @SearchId"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@SearchId", searchrow(0))
                    daItems.SelectCommand = cmd
                    searchItems.Clear()
                    daItems.Fill(searchItems)
                    dsResults.Merge(searchItems)
                Next
                daItems.Dispose()
                cmd.Dispose()
                ' Quotes are doubled for the DataTable filter expression. uId is the first column
                ' of the first matching user.
                Dim urows As DataRow() = dsClientData.Tables("Users").Select(String.Format("UserName='{0}'", If(userName, "").Replace("'", "''")))
                If urows.Length = 0 Then Return Nothing
                Dim uId As String = urows(0)(0)
                'Get the user's CVs
                da = New SqlClient.SqlDataAdapter("Select * FROM Attachments Where Id = @Id AND (AttachmentType=24 OR AttachmentType=25 OR AttachmentType=30)", connection)
                da.SelectCommand.Parameters.AddWithValue("@Id", If(uId, ""))
                da.Fill(dsResults.Tables("Attachments"))
                da.Dispose()
                connection.Close()
            End Using
            Return dsResults
        Catch ex As Exception
            EventLog1.WriteEntry("GetSearches error: " & ex.ToString())

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Converts the hashtable and item rows into a Search and its SearchItem2 collection, and hands
    ''' this object to the engine through WDSObject. Returns DoSearch's table, or Nothing after
    ''' logging any error.
    ''' </summary>
    Public Function DBSearch(searchParams As System.Collections.Hashtable, ByVal Items As DataTable) As DataTable
        Try
            Dim SearchItems As New SearchItemCollection
            Dim scr As Search = GetSearchObject(searchParams)
            CreateSearchItems(scr, Items, SearchItems)
            Dim se As New SearchEngine(scr, SearchItems)
            se.WDSObject = Me
            Return se.DoSearch()
        Catch ex As Exception
            EventLog1.WriteEntry("DBSearch: " & ex.ToString())

        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' A missing key sets that property to Nothing. TeamCode is set only when the key is present.
    ''' </summary>
    Private Function GetSearchObject(ByRef searchParams As Hashtable) As Search
        Dim scr As New Search
        With scr
            .Name = searchParams("Name")
            .SearchId = searchParams("SearchId")
            .SearchTable = searchParams("SearchTable")
            .SearchFor = searchParams("SearchFor")
            .SearchString = searchParams("SearchString")
            .IncludePlaced = searchParams("IncludePlaced")
            .Originator = searchParams("Originator")
            If searchParams.ContainsKey("TeamCode") Then
                .TeamCode = searchParams("TeamCode")
            End If
        End With
        Return scr
    End Function

    ''' <summary>
    ''' Makes one SearchItem2 per row, each pointing back to the same Search. Column 0 is the item
    ''' id, and the other fields are read by name.
    ''' </summary>
    Private Sub CreateSearchItems(ByRef scr As Search, ByRef items As DataTable, ByRef SearchItems As SearchItemCollection)
        Dim si As SearchItem2
        For Each rw As DataRow In items.Rows
            si = New SearchItem2
            si.SearchItemId = rw.Item(0)
            si.SearchObject = scr
            si.SearchId = rw("SearchId").ToString
            si.Name = rw("Name").ToString
            si.SearchType = rw("SearchType").ToString()
            si.SearchField = rw("SearchField").ToString()
            si.Index = CInt(rw("ItemIndex"))
            si.SearchString = rw("SearchString").ToString
            si.StringValue = rw("StringValue").ToString
            si.Oper = rw("Operator").ToString
            si.HitsCount = rw("HitsCount").ToString
            si.IsNumeric = CBool(rw("IsNumeric"))
            si.CertificateId = rw("CertificateId").ToString
            If rw.Table.Columns.Contains("ClosedVacancies") Then
                ' A NULL ClosedVacancies becomes False in the caller's own row before conversion,
                ' since CBool cannot convert DBNull.
                If rw.IsNull("ClosedVacancies") Then rw("ClosedVacancies") = False
                si.IncludeClosedVacancies = CBool(rw("ClosedVacancies"))
            End If
            SearchItems.Add(si)
        Next
    End Sub
End Class
