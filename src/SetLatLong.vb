' Fills in missing latitude and longitude on Contacts and Companies rows. It does this by looking
' up the part of each postcode before the first space in per-country geo tables. The constructor
' counts the rows in every table whose name starts with geo and records which of the UK, German
' and US tables hold data. SetGeodata then runs a contact pass and a company pass for each of
' those countries: German first, then US, then UK. Each pass streams its candidate rows through
' one reader, looks up each postcode with GetGeoCodes on a second connection and writes matches
' through a third connection, because an open reader ties up its own connection.
Imports System.Data.SqlClient

Public Class SetLatLong

    Private connectionString As String
    ''' <summary>
    ''' These flags are set by CheckGeoTables only when the matching table has at least one row, and
    ''' they decide which passes SetGeodata runs.
    ''' </summary>
    Private UK As Boolean = False
    Private German As Boolean = False
    Private US As Boolean = False
    ''' <summary>
    ''' Holds the number of non-empty geo tables recognised, from 0 to 3; zero makes SetGeodata
    ''' return straight away.
    ''' </summary>
    Private dbCount As Integer = 0
    ''' <summary>
    ''' Opened and closed only inside SetGeodata, so the passes and the update helpers that use it
    ''' must run within that call.
    ''' </summary>
    Private geoUpdateConnection As SqlConnection = Nothing
    Private updateConnection As SqlConnection = Nothing

    ''' <summary>
    ''' The table check runs once, here, so rows added to the geo tables later are not seen by this
    ''' instance.
    ''' </summary>
    Sub New(ByVal connect As String)
        connectionString = connect
        'Check which Geo Postcodes tables some data in
        CheckGeoTables()
    End Sub

    Private Sub CheckGeoTables()
        Dim thisReader As SqlDataReader = Nothing
        Using Connection As New SqlConnection(connectionString)
            Connection.Open()
            'check what Geo tables are present
            Dim checkCommand As New SqlCommand("", Connection)
            ' The dynamic batch joins one SELECT per geo% table with UNION ALL, so a single result
            ' set comes back with the table name in column 0 and its row count in column 1.
            checkCommand.CommandText = "DECLARE @sql nvarchar(MAX) SELECT @sql = COALESCE(@sql + ' UNION ALL ', '') +  'SELECT  ''' + t.name + ''' AS ''Table'',   COUNT(*) AS Count  FROM ' + QUOTENAME(s.name) + '.' + QUOTENAME(t.name)  FROM sys.schemas s  INNER JOIN sys.tables t ON t.schema_id = s.schema_id Where t.name like 'geo%'  EXEC(@sql)"
            thisReader = checkCommand.ExecuteReader
            If thisReader.HasRows Then
                While thisReader.Read
                    ' Names are compared in lowercase; any other geo% table is counted by the
                    ' query but ignored here.
                    Select Case thisReader(0).ToString.ToLower
                        Case "geopostcodes"
                            If CInt(thisReader(1)) > 0 Then
                                UK = True
                                dbCount += 1
                            End If
                        Case "geopostcodesd"
                            If CInt(thisReader(1)) > 0 Then
                                German = True
                                dbCount += 1
                            End If
                        Case "geopostcodesus"
                            If CInt(thisReader(1)) > 0 Then
                                US = True
                                dbCount += 1
                            End If
                    End Select
                End While
            End If
            thisReader.Close()
            thisReader.Dispose()
            checkCommand.Dispose()
            Connection.Close()
        End Using
        EventLog1.WriteEntry(String.Format("Geo coding complete - {0} Geo tables active", dbCount.ToString))
    End Sub

    Public Sub SetGeodata()
        If dbCount = 0 Then Exit Sub    ' No GEO tables !!
        Try
            ' Separate connections are used for the lookups and the updates, because the pass
            ' reader keeps Connection busy until it is closed.
            geoUpdateConnection = New SqlConnection(ConnectString)
            geoUpdateConnection.Open()
            updateConnection = New SqlConnection(ConnectString)
            updateConnection.Open()
            Using Connection As New SqlConnection(connectionString)
                Connection.Open()
                ' A row geocoded in an earlier pass gets a longitude, so later passes' queries
                ' skip it unless that longitude was zero.
                If German Then
                    ProcessPostcodes("german", Connection)
                    'Process contacts
                    CompanyPostcodes("german", Connection)
                    'Process Companies
                End If

                If US Then
                    ProcessPostcodes("us", Connection)
                    'Process contacts
                    CompanyPostcodes("us", Connection)
                    'Process Companies
                End If

                If UK Then
                    ProcessPostcodes("uk", Connection)
                    'Process contacts
                    CompanyPostcodes("uk", Connection)
                    'Process Companies
                End If
                Connection.Close()
            End Using
        Catch ex As Exception
            EventLog1.WriteEntry("SetGeoData " + ex.ToString)
        Finally
            If geoUpdateConnection IsNot Nothing Then geoUpdateConnection.Close()
            If updateConnection IsNot Nothing Then updateConnection.Close()
        End Try
    End Sub

    Private Sub ProcessPostcodes(ByVal country As String, ByVal connection As SqlConnection)
        Dim thisReader As SqlDataReader = Nothing
        Try
            Dim Command As New SqlCommand("", connection)
            ' Every contact with a zero or null longitude and a non-empty postcode is read in
            ' every pass; the Select Case below keeps only the rows for this pass's country.
            Command.CommandText = "Select ContactId, Postcode, country, location from Contacts where (longitude=0 or longitude is null) and postcode is not null and postcode <>''"
            thisReader = Command.ExecuteReader
            If thisReader.HasRows Then
                While thisReader.Read
                    Select Case country.ToLower
                        Case "us"
                            ' US rows are kept when the country starts with "us" or "united st",
                            ' for example "USA" or "United States".
                            If Not (thisReader(2).ToString.ToLower.StartsWith("us") Or thisReader(2).ToString.ToLower.StartsWith("united st")) Then
                                Continue While
                            End If
                        Case "german"
                            ' A German match on either the country or the location column is
                            ' enough.
                            If Not (thisReader("Country").ToString.ToLower.StartsWith("germ") Or thisReader("Location").ToString.ToLower.StartsWith("germ")) Then
                                Continue While
                            End If
                        ' The UK pass, or an empty country, has no country test; it drops blank
                        ' postcodes and those starting with a digit, so "10115" is skipped while
                        ' "SW1A 1AA" is kept.
                        Case "uk", ""
                            If String.IsNullOrWhiteSpace(thisReader(1).ToString.Trim) Then Continue While
                            If Char.IsDigit(thisReader(1).ToString.Trim.Substring(0, 1)) Then Continue While
                    End Select
                    If Not String.IsNullOrWhiteSpace(thisReader(1).ToString.Trim) Then
                        'country only used for postcode format
                        Dim parts As String() = thisReader(1).ToString.ToUpper.Replace("'", "").Split(" "c)
                        ' parts(0) is the text before the first space after uppercasing and
                        ' removing apostrophes: "sw1a 1aa" gives "SW1A". A postcode beginning with
                        ' a space gives an empty first part and is skipped.
                        If Not String.IsNullOrEmpty(parts(0)) Then
                            'Check Database for geocode
                            Dim iGeoData As Decimal() = GetGeoCodes(country, parts(0), geoUpdateConnection)
                            ' A zero latitude means no match, since GetGeoCodes returns zeros when
                            ' nothing is found or the lookup fails.
                            If Convert.ToDouble(iGeoData(0)) <> 0 Then
                                UpdateContact(iGeoData(0), iGeoData(1), thisReader(0).ToString)
                            End If
                        End If
                    End If
                End While
            End If
            thisReader.Close()
            thisReader.Dispose()
            Command.Dispose()
        Catch ex As Exception
            ' An exception ends only this pass; SetGeodata then goes on to the next pass.
            EventLog1.WriteEntry("ProcessPostcodes " + ex.ToString)
        End Try
    End Sub

    Private Sub CompanyPostcodes(ByVal country As String, ByVal connection As SqlConnection)
        Dim thisReader As SqlDataReader = Nothing
        Try
            Dim Command As New SqlCommand("", connection)
            ' Follows the same flow as ProcessPostcodes but over Companies, reading columns by
            ' position; here the UK branch matches only "uk".
            Command.CommandText = "Select CompanyId, Postcode, country, location from Companies where (longitude=0.0 or longitude is null) and postcode is not null and postcode <>''"
            thisReader = Command.ExecuteReader
            If thisReader.HasRows Then
                While thisReader.Read
                    Select Case country.ToLower
                        Case "us"
                            If Not (thisReader(2).ToString.ToLower.StartsWith("us") Or thisReader(2).ToString.ToLower.StartsWith("united st")) Then
                                Continue While
                            End If
                        Case "german"
                            If Not (thisReader(2).ToString.ToLower.StartsWith("germ") Or thisReader(3).ToString.ToLower.StartsWith("germ")) Then
                                Continue While
                            End If
                        Case "uk"
                            If String.IsNullOrWhiteSpace(thisReader(1).ToString.Trim) Then Continue While
                            If Char.IsDigit(thisReader(1).ToString.Trim.Substring(0, 1)) Then Continue While
                    End Select
                    If Not String.IsNullOrWhiteSpace(thisReader(1).ToString.Trim) Then
                        'country only used for postcode format
                        Dim parts As String() = thisReader(1).ToString.ToUpper.Replace("'", "").Split(" "c)
                        If Not String.IsNullOrEmpty(parts(0)) Then
                            'Check Database for geocode
                            Dim iGeoData As Decimal() = GetGeoCodes(country, parts(0), geoUpdateConnection)
                            If Convert.ToDouble(iGeoData(0)) <> 0 Then
                                UpdateCompany(iGeoData(0), iGeoData(1), thisReader(0).ToString)
                            End If
                        End If
                    End If
                End While
            End If
            thisReader.Close()
            thisReader.Dispose()
            Command.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("CompanyPostcodes " + ex.ToString)
        End Try
    End Sub

    Private Sub UpdateCompany(ByVal latitude As Decimal, ByVal longitude As Decimal, ByVal companyId As String)
        Try
            Dim Command As SqlCommand = updateConnection.CreateCommand
            ' The values go in as parameters, and the id is passed as the string read from the
            ' source row.
            Command.CommandText = "Update Companies Set Latitude=@latitude, Longitude=@longitude Where CompanyId =@companyId"
            Command.Parameters.AddWithValue("@latitude", latitude)
            Command.Parameters.AddWithValue("@longitude", longitude)
            Command.Parameters.AddWithValue("@companyId", companyId)
            ' No result is read back; an id that matches no row simply changes nothing.
            Command.ExecuteScalar()
            Command.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("UpdateCompany " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors UpdateCompany for Contacts, and is called from ProcessPostcodes on updateConnection;
    ''' a failure is logged and skips only this contact.
    ''' </summary>
    Private Sub UpdateContact(ByVal latitude As Decimal, ByVal longitude As Decimal, ByVal contactId As String)
        Try
            Dim Command As SqlCommand = updateConnection.CreateCommand
            Command.CommandText = "Update Contacts Set Latitude=@latitude, Longitude=@longitude Where ContactId =@contactId"
            Command.Parameters.AddWithValue("@latitude", latitude)
            Command.Parameters.AddWithValue("@longitude", longitude)
            Command.Parameters.AddWithValue("@contactId", contactId)
            Command.ExecuteScalar()
            Command.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("UpdateContact " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a two-element array of latitude then longitude. Countries other than "us" and
    ''' "german" use geopostcodes. The result stays at zeros when no row matches or the query
    ''' throws, and if several rows match, the last one read wins.
    ''' </summary>
    Private Function GetGeoCodes(ByVal country As String, ByVal postcode As String, ByVal connection As SqlConnection) As Decimal()
        Dim geoData(1) As Decimal
        Dim tableName As String = "geopostcodes"
        Select Case country.ToLower
            Case "us"
                tableName = "geopostcodesus"
            Case "german"
                tableName = "geopostcodesd"
        End Select
        Dim thisReader As SqlDataReader = Nothing
        Try
            Dim Command As SqlCommand = connection.CreateCommand
            ' The table name can only be one of the three fixed names above, so it is formatted
            ' into the text while the postcode goes in as a parameter.
            Command.CommandText = String.Format("Select Latitude, Longitude from {0} where postcode =@postcode", tableName)
            Command.Parameters.AddWithValue("@postcode", postcode)
            thisReader = Command.ExecuteReader
            If thisReader.HasRows Then
                While thisReader.Read
                    geoData(0) = CDec(thisReader(0))
                    geoData(1) = CDec(thisReader(1))
                End While
            End If
            thisReader.Close()
            thisReader.Dispose()
        Catch ex As Exception
            EventLog1.WriteEntry("GetGeoCodes " + ex.ToString)
        Finally
            If thisReader IsNot Nothing Then
                thisReader.Close()
                thisReader.Dispose()
            End If
        End Try
        ' Callers test only element 0 against zero to decide whether to update.
        Return geoData
    End Function

End Class
