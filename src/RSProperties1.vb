Imports System.Text
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Inherits MarshalByRefObject, so callers in other application domains reach an instance through
''' remoting by reference. The class keeps no fields of its own: its methods read and write shared
''' state declared outside it, such as dsDatabase, dsClientData, alClientList, iSiteCode,
''' bAccessCodeValid, ConnectString and EventLog1.
''' </summary>
Public Class RSProperties1

    Inherits MarshalByRefObject
    ''' <summary>
    ''' Gives only the hour of the server clock, 0 to 23, so a server time of 14:35 returns 14.
    ''' </summary>
    Public Function ServerTime() As Integer

        Return Date.Now.Hour

    End Function
    ''' <summary>
    ''' Clone copies only the schema, so the returned dataset holds empty tables shaped like the
    ''' named ones, in list order. Names missing from dsDatabase are skipped without notice. A name
    ''' listed twice makes Tables.Add throw on the duplicate, which is logged, and Nothing is
    ''' returned.
    ''' </summary>
    Public Function GetSubDataSet(ByVal Tables As ArrayList) As DataSet
        'Clones the dataset tables and returns them as a new dataset

        Dim dsSmall As DataSet
        Dim TableName As String
        Try

            dsSmall = New DataSet("Dataset1")

            For Each TableName In Tables
                If dsDatabase.Tables.Contains(TableName) Then dsSmall.Tables.Add(dsDatabase.Tables(TableName).Clone)
            Next
            Return dsSmall
        Catch ex As Exception

            EventLog1.WriteEntry("GetSubDataSet " & ex.ToString)

        End Try
        Return Nothing
    End Function
    Public Function GetEmptyTable(ByVal name As String) As DataTable

        ' Both a missing table and a logged exception return Nothing, so callers cannot tell the
        ' two apart.
        Try
            If Not dsDatabase.Tables.Contains(name) Then Return Nothing
            Return dsDatabase.Tables(name).Clone
        Catch ex As Exception

            EventLog1.WriteEntry("GetEmptyTable " & ex.ToString)

        End Try


        Return Nothing
    End Function
    ''' <summary>
    ''' Runs whatever SQL the caller passes and expects a single scalar back. The result is
    ''' converted to Integer implicitly, so a query returning no rows gives 0. A failure is logged
    ''' and also returns 0, the same as a real count of zero.
    ''' </summary>
    Public Function GetCount(ByVal sql As String) As Integer

        Dim iCount As Integer = 0
        Try
            'Next update the database
            Using SQLconnect = New SqlClient.SqlConnection(ConnectString)
                SQLconnect.Open()

                Dim SQLCommand As SqlClient.SqlCommand = SQLconnect.CreateCommand
                SQLCommand.CommandText = sql


                iCount = SQLCommand.ExecuteScalar
                SQLconnect.Close()
                SQLCommand.Dispose()
            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetCount " & ex.ToString)
        End Try

        Return iCount
    End Function
    ''' <summary>
    ''' Hands back the shared dataTables list as it is.
    ''' </summary>
    Function GetDataTables() As ArrayList

        Return dataTables

    End Function
    Public Function Ping() As String

        ' ProductVersion is taken from the running executable.
        Return "Data Service Express V" & Application.ProductVersion.ToString

    End Function
    ''' <summary>
    ''' The list has a fixed order: index 0 counts Contacts with Descriptor 1, index 1 Descriptor 2,
    ''' index 2 all Companies, and index 3 Vacancies with Status 0. If a query fails partway, only
    ''' the counts already gathered are returned, so callers must check Count before indexing.
    ''' </summary>
    Public Function DataCounts() As ArrayList

        Dim CountData As New ArrayList

        Try
            'Next update the database
            Using SQLconnect = New SqlClient.SqlConnection(ConnectString)
                SQLconnect.Open()

                Dim SQLCommand As New SqlClient.SqlCommand("", SQLconnect)

                SQLCommand.CommandText = "SELECT count (*) FROM Contacts WHERE Descriptor = 1"
                CountData.Add(SQLCommand.ExecuteScalar)

                SQLCommand.CommandText = "SELECT count (*) FROM Contacts WHERE Descriptor = 2"
                CountData.Add(SQLCommand.ExecuteScalar)

                SQLCommand.CommandText = "Select count (*) FROM Companies"
                CountData.Add(SQLCommand.ExecuteScalar)

                SQLCommand.CommandText = "Select count (*) FROM Vacancies WHERE Status = 0"
                CountData.Add(SQLCommand.ExecuteScalar)

                SQLconnect.Close()
                SQLCommand.Dispose()
            End Using
        Catch ex As Exception

            EventLog1.WriteEntry("DataCounts " & ex.ToString)


        End Try

        Return CountData


    End Function
    Public Function Export() As String

        Return "Function not implemented"

    End Function
    Public Function RegisterClient(ByVal Name As String) As Integer 'Returns 1 if access denied, 2 is Licence violation, 3 is failure, 4 is logged in and validated 0 is logged in but need validation
        'We have to check the user is on the left, and that login name will not exceed the number of users licenced for.
        Try


            ' The first ServiceType 0 row holds the licence. If there is no row, or its ExpiryDate
            ' is before today, the method returns 2. A code that expires today is still accepted.
            Dim ServiceRow() As System.Data.DataRow = dsClientData.Tables("Services").Select("ServiceType=0")
            If ServiceRow.Length <> 0 Then
                If Date.Today > ServiceRow(0).Item("ExpiryDate") Then
                    bAccessCodeValid = False
                Else
                    bAccessCodeValid = True
                End If
            Else
                bAccessCodeValid = False
            End If
            If Not bAccessCodeValid Then
                Return 2 '"Access Denied - Invalid Service Code"
            End If

            Dim regoufrom As Integer
            regoufrom = 0
            ' Any ServiceType 35 row makes every success path return 4 instead of 0.
            Dim server As Integer = dsClientData.Tables("Services").Select("ServiceType=35").Count
            If server > 0 Then regoufrom = 4

            'First check the name is in the clientlist
            If alClientList.Contains(Name.Trim.ToLower) Then

                EventLog1.WriteEntry(Name & " Logged In")


                Return regoufrom
            End If
            Dim icount As Integer = 0
            ' Only the first three ServiceType 20 rows are checked. icount goes up on each row
            ' that does not match, and the loop stops at 3. With rows a, b, c, d and the name d,
            ' no match is found. A matching name returns without being added to alClientList.
            Dim LogonRows() As System.Data.DataRow = dsClientData.Tables("Services").Select("ServiceType=20")
            If LogonRows.Length > 0 Then
                For Each srow As DataRow In LogonRows
                    If Name.Trim.ToLower = srow("LogonName").ToString.ToLower.Trim Then


                        Return regoufrom
                    Else
                        icount = icount + 1
                        If icount = 3 Then Exit For
                    End If
                Next
            End If
            ' These two names also return success without being counted or added to the list.
            If Name.Trim.ToLower = "workstation-a" Or Name.Trim.ToUpper = "WORKSTATIONB" Then Return regoufrom

            'Now only permit the number of users paid for
            If alClientList.Count >= CInt(ServiceRow(0).Item("UsersLicenced")) Then Return 1 '"Access denied, number of users exceeded"
            Try


                ' The Add goes through the synchronized wrapper that ArrayList.Synchronized
                ' returns. An exception from Add is discarded, and the login is still logged and
                ' success returned.
                With alClientList.Synchronized(alClientList)
                    .Add(Name.Trim.ToLower)
                End With
            Catch
            Finally
                EventLog1.WriteEntry(Name & " Logged In")

            End Try

            Return regoufrom '"OK"
        Catch ex As Exception
            EventLog1.WriteEntry("Client registration error: " & ex.ToString)
            ' Any other exception, such as a missing Services table or column, gives 3.
            Return 3 '"Access denied - system error" & ex.Message

        End Try
    End Function
    Public Function GetExpiryDate() As Date
        Try
            Dim ServiceRow() As System.Data.DataRow = dsClientData.Tables("Services").Select("ServiceType=0")
            ' Date.MinValue means "no code" here, both when no licence row exists and after a
            ' logged error.
            If ServiceRow.Length = 0 Then Return Date.MinValue
            Return ServiceRow(0).Item("ExpiryDate")
        Catch ex As Exception

            EventLog1.WriteEntry("GetExpiryDate " & ex.ToString)

        End Try
        Return Date.MinValue
    End Function
    Public Function SecurityCode(ByVal sSecurityCode As String) As String
        'First check the validity of the code

        Try
            ' Codes of 20 or more characters are accepted, and characters after the 20th are
            ' ignored. Characters 0 to 11 are hashed, 12 to 19 must match the check digits built
            ' from that hash, 0 to 2 are the site code, 3 to 5 the user count, and 6 to 11 the
            ' day, month and two-digit year.
            If sSecurityCode.Length < 20 Then Return "Invalid code - insufficient characters"


            Dim sdate As DateTime
            Dim iLicenceUsers As String
            Dim bytes(12) As Byte


            Dim strCode As String = sSecurityCode.Substring(0, 12)
            Dim intI As Integer

            For intI = 0 To 11
                ' Val turns each character into its digit value, and a non-digit becomes 0. The
                ' array has 13 elements, so element 12 stays 0 and is hashed too.
                bytes(intI) = Val(strCode.Chars(intI))
            Next intI

            Dim myobj As New System.Security.Cryptography.MD5CryptoServiceProvider

            Dim bHash As Byte() = myobj.ComputeHash(bytes)
            Dim sDigest As String = ""

            ' Each of the first eight hash bytes keeps only the first character of its decimal
            ' text, so 173 gives '1' and 0 gives '0'.
            For intI = 0 To 7
                sDigest += CChar(bHash(intI).ToString)
            Next

            ' The eight digits are interleaved from positions 4,0,5,1,6,2,7,3. For example,
            ' "12345678" becomes "51627384".
            strCode = sDigest.Chars(4) & sDigest.Chars(0) & sDigest.Chars(5) & sDigest.Chars(1) & sDigest.Chars(6) & sDigest.Chars(2) & sDigest.Chars(7) & sDigest.Chars(3)

            If strCode = sSecurityCode.Substring(12, 8) Then
                'Check this is the right database
                If iSiteCode <> 0 AndAlso iSiteCode <> CInt(sSecurityCode.Substring(0, 3)) Then
                    Return "Invalid code - wrong site code"
                Else
                    iSiteCode = sSecurityCode.Substring(0, 3)
                End If
                iLicenceUsers = CInt(sSecurityCode.Substring(3, 3))
                ' The year is formed by putting "20" in front of the two digits. For example,
                ' characters 6 to 11 "150327" give 15 March 2027.
                sdate = New Date("20" & sSecurityCode.Substring(10, 2), sSecurityCode.Substring(8, 2), sSecurityCode.Substring(6, 2))
                ' DateDiff counts day boundaries, so a code expiring today gives 0 and is still
                ' accepted.
                Dim idate As Integer = DateDiff(DateInterval.Day, Now, sdate)
                If idate < 0 Then
                    Return "Invalid code - date expired"
                End If
                Try
                    ' The shared mutex is held across the in-memory edit and the database write,
                    ' and Finally releases it even after an error. Errors in this block are only
                    ' logged, and the method still reports the code as accepted.
                    Service1.dsMutex.WaitOne()

                    dsDatabase.AcceptChanges()
                    Dim svrow As DataRow
                    ' An empty table gets a new row whose first column is a random value in the
                    ' form 100001-999998 "-" 1001-9998. Otherwise the first ServiceType 0 row is
                    ' reused. A non-empty table with no such row makes the indexing throw, which
                    ' the inner Catch logs.
                    If dsClientData.Tables("Services").Rows.Count = 0 Then


                        svrow = dsClientData.Tables("Services").NewRow

                        Randomize()
                        svrow(0) = Int((999999 - 100001) * Rnd() + 100001).ToString + "-" + Int((9999 - 1001) * Rnd() + 1001).ToString
                        dsClientData.Tables("Services").Rows.Add(svrow)
                    Else
                        svrow = dsClientData.Tables("Services").Select("ServiceType=0")(0)

                    End If
                    ' Name, Password, AuthorisationCode, ConnectionDetails, Server.
                    svrow("ServiceName") = "SelreBex1"
                    svrow("SiteCode") = iSiteCode
                    svrow("ServiceType") = 0
                    svrow("ServiceProvider") = "Examplesoft"
                    svrow("ConnectionString") = ""
                    svrow("Password") = ""
                    svrow("AuthorisationCode") = sSecurityCode
                    svrow("ExpiryDate") = sdate
                    svrow("UsersLicenced") = iLicenceUsers
                    svrow("Version") = ""
                    svrow("Description") = "RS Database SQL Server Express"
                    svrow.EndEdit()
                    bAccessCodeValid = True

                    'Update it to the database
                    Using myConnection As New SqlConnection(ConnectString)
                        myConnection.Open()
                        'Now insert the record
                        Dim myCommand As New SqlCommand("", myConnection)

                        ' The command builder generates INSERT and UPDATE commands from SELECT *
                        ' FROM Services, so Update writes the added or changed licence row.
                        ' AcceptChanges afterwards marks it unchanged, so a later Update does not
                        ' write it again.
                        Dim mySQLBuilder As New SqlCommandBuilder
                        Dim SQLDataAdaptor1 As SqlDataAdapter
                        myCommand.CommandText = "SELECT * FROM Services"
                        SQLDataAdaptor1 = New SqlDataAdapter(myCommand)
                        mySQLBuilder.DataAdapter = SQLDataAdaptor1

                        SQLDataAdaptor1.Update(dsClientData.Tables("Services"))
                        myConnection.Close()
                        SQLDataAdaptor1.Dispose()
                        mySQLBuilder.Dispose()
                        myCommand.Dispose()
                    End Using
                    'Update the local copy

                    dsClientData.Tables("Services").AcceptChanges()

                Catch ex As Exception
                    EventLog1.WriteEntry("SecurityCode - Add Services record" & ex.ToString)

                Finally
                    Service1.dsMutex.ReleaseMutex()
                End Try

                EventLog1.WriteEntry("New Code - " & sSecurityCode)
                Return "Authorisation code accepted"
            Else
                Return "Invalid code"
            End If
        Catch ex As Exception
            EventLog1.WriteEntry("Error processing Authorisation Code " & ex.ToString)
            Return "Invalid code - error in SecurityCode function"
        End Try
    End Function
    Public Function GetSecurityCode() As String
        Try
            ' Returns the stored code, or an empty string when no row exists or any error occurs.
            ' Errors here are not logged.
            Dim ServiceRow() As System.Data.DataRow = dsClientData.Tables("Services").Select("ServiceType=0")
            If ServiceRow.Length <> 0 Then
                Return ServiceRow(0).Item("AuthorisationCode")

            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""

        End Try
    End Function
    Public Function GetItemsCount(ByVal table As String, ByVal filter As String) As Integer
        Dim iCount As Integer = -1
        Dim sSearchString As New StringBuilder
        sSearchString.Append(filter)
        ' These replacements turn quoted literals into N'...' Unicode literals. For example, "Name
        ' LIKE 'x%'" becomes "Name LIKE N'x%'" and "Code='a'" becomes "Code= N'a'". The longer
        ' patterns run first, and the new text no longer matches later patterns, so nothing gets
        ' the prefix twice.
        sSearchString.Replace("Like '", "Like N'")
        sSearchString.Replace("LIKE '", "LIKE N'")
        sSearchString.Replace("= '", "= N'")
        sSearchString.Replace("LIKE'", "LIKE N'")
        sSearchString.Replace("='", "= N'")
        Try
            'Next update the database
            Using SQLconnect = New SqlClient.SqlConnection(ConnectString)
                SQLconnect.Open()

                Dim SQLCommand As New SqlClient.SqlCommand("", SQLconnect)
                ' The table name and the rewritten filter are placed into the SQL text exactly as
                ' given.
                SQLCommand.CommandText = String.Format("SELECT count (*) FROM {0} WHERE {1}", table, sSearchString.ToString)

                iCount = SQLCommand.ExecuteScalar
                SQLconnect.Close()
                SQLCommand.Dispose()
            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetCount " & ex.ToString)
        End Try

        ' A result of -1 means the query failed. The failure is logged under the label "GetCount",
        ' so it can be told apart from a real count of 0.
        Return iCount
    End Function
End Class
