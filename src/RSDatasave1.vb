Imports System.Data.SqlClient
Imports System.Data
Imports System.IO
Imports System.Text

''' <summary>
''' Server-side data service whose public methods each open their own SqlConnection from
''' RRdata.ConnectString, log failures to RRdata.EventLog1 and hand clients a result value or flag
''' instead of an exception; because it inherits MarshalByRefObject, clients can call it across
''' application-domain boundaries by reference.
''' </summary>
Public Class RSDatasave1
    Inherits MarshalByRefObject

    ''' <summary>
    ''' Maps both Nothing and DBNull.Value to the default of T (Nothing for String), so a missing
    ''' scalar result and a NULL column read the same way; any other value must already be a T, or
    ''' DirectCast throws InvalidCastException.
    ''' </summary>
    Public Shared Function ConvertFromDBVal(Of T)(ByVal obj As Object) As T
        If obj Is Nothing OrElse obj Is DBNull.Value Then
            Return Nothing
        Else
            Return DirectCast(obj, T)
        End If
    End Function

    ''' <summary>
    ''' Brackets an identifier with the builder's default quote characters and doubles any closing
    ''' bracket, so "Order Items" becomes "[Order Items]" and "a]b" becomes "[a]]b]"; a null name
    ''' quotes as "[]" and then fails at the server rather than here.
    ''' </summary>
    Private Shared Function QuoteName(name As String) As String
        Using qb As New SqlCommandBuilder()
            Return qb.QuoteIdentifier(If(name, ""))
        End Using
    End Function

    ''' <summary>
    ''' Runs in three stages: find or create a logical backup device named after the database,
    ''' delete its old file, then back up to it and stamp Services.LastBackup. Returns True only
    ''' when the final stage completes.
    ''' </summary>
    Public Function BackupDatabase() As Boolean
        Dim cmdBackup As SqlCommand = Nothing
        Dim ddr As String = Nothing
        Dim pd As String = ""

        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                ' ExecuteScalar returns Nothing when no device row matches, which leaves ddr as
                ' Nothing and sends the next block down the create-device path.
                cmdBackup = New SqlCommand(String.Format("Select Name From sys.backup_devices Where Name='{0}'", RRdata.dbName), cn)
                ddr = CStr(cmdBackup.ExecuteScalar)
                cmdBackup.Dispose()

                cmdBackup = New SqlCommand(String.Format("Select physical_name From sys.backup_devices Where Name='{0}'", RRdata.dbName), cn)
                pd = CStr(cmdBackup.ExecuteScalar)
                cn.Close()
            End Using
        Catch
            ' A lookup failure is treated the same as a missing device, so the next block tries to
            ' create one.
            RRdata.EventLog1.WriteEntry("Backup Data - logical device not found")
            ddr = Nothing
        Finally
            If cmdBackup IsNot Nothing Then
                cmdBackup.Dispose()
            End If
        End Try

        Try
            If ddr Is Nothing Then
                'Create device
                Using cn As New SqlConnection(RRdata.ConnectString)
                    cn.Open()

                    ' Registers a disk dump device whose logical name is the database name, with
                    ' its file in RSFolder; pd is set to match so the delete step below can find
                    ' the file.
                    cmdBackup = New SqlCommand(String.Format("sp_addumpdevice 'disk', '{1}', '{0}{1}.bak'", RRdata.RSFolder, RRdata.dbName), cn)
                    cmdBackup.ExecuteNonQuery()
                    cn.Close()
                    cmdBackup.Dispose()
                    pd = RRdata.RSFolder + "\" + RRdata.dbName + ".bak"
                End Using
            End If
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Backup Data - error creating logical backup device " + If(cmdBackup IsNot Nothing, cmdBackup.CommandText, ex.Message))
            ' Failure here still marks the backup stage as done so the caller goes on loading the
            ' rest of its data, but the method reports False.
            RRdata.dbBackedUp = True    'Continue uploading other data from XML file
            Return False
        End Try


        ' BACKUP without INIT appends to existing media, so removing the old file makes the device
        ' hold only the backup taken next.
        If File.Exists(pd) Then
            File.Delete(pd)
        End If


        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()

                cmdBackup = New SqlCommand("BACKUP DATABASE " + RRdata.dbName + " TO " + RRdata.dbName, cn)
                ' Twenty minutes, because a full database backup can far outlast the default
                ' 30-second command timeout.
                cmdBackup.CommandTimeout = 1200
                cmdBackup.ExecuteNonQuery()

                Dim cmdLastBack As New SqlCommand("", cn)
                ' LastBackup is written as text in the form yyyyMMdd HH:mm:ss, with date and time
                ' taken from two separate DateTime.Now reads.
                cmdLastBack.CommandText = String.Format("Update Services Set LastBackup = '{0}' Where ServiceType = 6", DateTime.Now.ToString("yyyyMMdd") + " " + DateTime.Now.ToString("HH:mm:ss"))
                cmdLastBack.ExecuteNonQuery()

                cn.Close()
                cmdBackup.Dispose()

                cmdLastBack.Dispose()
            End Using

            RRdata.dbBackedUp = True
            RRdata.EventLog1.WriteEntry("SelreBex2 has been successfully backed up to data folder.")
            Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString())
            Return False
        End Try

    End Function

    Public Sub ClientClosed(Name As String)
        Try


            ' The shared client list is updated through a synchronized wrapper because several
            ' clients can close at once; the name is trimmed and lower-cased, so entries must have
            ' been stored in that form to match, and removing an absent name does nothing.
            System.Collections.ArrayList.Synchronized(RRdata.alClientList).Remove(Name.Trim().ToLower())

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Client Closed " + ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Saves a client DataSet and returns Nothing on success, a clash table when rows the client
    ''' changed were changed in the database since loadTime, or a one-row error table. Passing
    ''' DateTime.MinValue skips the clash check.
    ''' </summary>
    Public Function DBUpdate(ds As DataSet, loadTime As DateTime) As DataTable
        'This function called if the client detects another user has updated a row
        Dim clashTable As DataTable = Nothing
        If loadTime <> DateTime.MinValue Then
            'Check for row contention
            Dim rowQue As New Queue()


            Dim lastUp As Object

            Try
                For Each dt As DataTable In ds.Tables
                    ' Only tables listed in RRdata.mustCheck are checked; each modified row is
                    ' looked up by its first column, which is taken as the key.
                    If RRdata.mustCheck.Contains(dt.TableName) Then

                        For Each dr As DataRow In ds.Tables(dt.TableName).Rows
                            If dr.RowState = DataRowState.Modified Then
                                lastUp = GetLastUpdate(dt.TableName, dt.Columns(0).ColumnName, dr(0))
                                If lastUp IsNot Nothing Then
                                    ' A row is suspect only when the database Lastupdate is later
                                    ' than the client's load time; GetLastUpdate returns Nothing
                                    ' for a missing row, a NULL or an error, so those rows are
                                    ' never queued.
                                    If CDate(lastUp) > loadTime Then
                                        rowQue.Enqueue(dr)
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next


                ' With nothing suspect, control leaves the Try and goes straight to the save
                ' below.
                If rowQue.Count = 0 Then Exit Try

                clashTable = RRdata.dtReconcile.Clone()

                While rowQue.Count <> 0

                    Dim dre As DataRow = rowQue.Dequeue()

                    ' Returns at the first suspect row whose values really differ, so clashTable
                    ' holds only that row's columns. Suspect rows that match the database field
                    ' for field are dropped, and if none differ the save goes ahead.
                    If Reconcile(clashTable, dre) Then
                        Return clashTable
                    End If

                End While
            Catch ex As Exception
                ' A failure during the clash check is logged and the save still proceeds.
                RRdata.EventLog1.WriteEntry("DBUpdate - EnQueue/DeQueue " + ex.ToString())
            End Try

        End If

        Dim table As String = ""

        Using cnup As New SqlConnection(RRdata.ConnectString)
            Try
                cnup.Open()
                For Each dt As DataTable In ds.Tables

                    If dt.Rows.Count = 0 Then Continue For

                    table = dt.TableName
                    ' SELECT * is used only so the command builder can read the schema and
                    ' generate INSERT, UPDATE and DELETE commands; updates and deletes need the
                    ' table to have a primary key.
                    Dim dap As New SqlDataAdapter(String.Format("SELECT * FROM {0}", QuoteName(table)), cnup)

                    Dim bld As New SqlCommandBuilder(dap)
                    ' OverwriteChanges makes the generated WHERE clauses match on key alone, so
                    ' the last writer wins.
                    bld.ConflictOption = ConflictOption.OverwriteChanges

                    ' Each table is saved outside any transaction, so tables saved before a
                    ' failure stay saved; table keeps the name of the table being processed for
                    ' the error report.
                    dap.Update(dt)

                    dap.Dispose()
                    bld.Dispose()
                Next
                cnup.Close()


                Return Nothing

            Catch ex1 As DBConcurrencyException
                cnup.Close()
                RRdata.EventLog1.WriteEntry("DBUpdate " + ex1.ToString())

                ' The failing row's key goes into the error table so the client can see which
                ' record was refused.
                Return CreateErrorTable(table, ex1.Row, ex1.Message)
            Catch ex2 As Exception
                cnup.Close()
                RRdata.EventLog1.WriteEntry("DBUpdate " + ex2.ToString())

                Return CreateErrorTable(table, Nothing, ex2.ToString())
            End Try
        End Using


    End Function

    ''' <summary>
    ''' Builds a one-row table in the dtReconcile layout that Reconcile also fills: table, column,
    ''' type, client value, database value, key, description and a flag, which is 0 here for an
    ''' error and 1 for a concurrency clash.
    ''' </summary>
    Private Function CreateErrorTable(table As String, row As DataRow, descrip As String) As DataTable
        Dim dtError As DataTable = RRdata.dtReconcile.Clone()
        Dim drError As DataRow = dtError.NewRow()
        drError(0) = table
        drError(1) = ""
        drError(2) = DBNull.Value
        drError(3) = ""
        drError(4) = ""
        If row IsNot Nothing Then
            drError(5) = row(0)
        End If
        drError(6) = descrip
        drError(7) = 0

        drError.EndEdit()
        dtError.Rows.Add(drError)
        Return dtError
    End Function

    ''' <summary>
    ''' Prepares rows before saving them: stamps Lastupdate, drops deleted Contacts and Vacancies
    ''' rows so those deletes never reach the database, and fills empty LastMailShot values. Then it
    ''' saves every table and returns "OK" or an error string.
    ''' </summary>
    Public Function SaveData(ds As DataSet) As String
        Dim list As New List(Of DataRow)
        Dim list1 As New List(Of DataRow)

        Try
            For Each dt As DataTable In ds.Tables

                If dt.Columns.Contains("Lastupdate") Then

                    For Each dr As DataRow In dt.Rows
                        Select Case dr.RowState
                            Case DataRowState.Added, DataRowState.Modified

                                ' Every added or modified row gets the server's current time,
                                ' which is the value GetLastUpdate later compares against a
                                ' client's load time.
                                dr("Lastupdate") = DateTime.Now

                                dr.EndEdit()
                            Case DataRowState.Deleted

                                ' Deleted rows cannot be removed while the Rows collection is
                                ' being enumerated, so they are gathered here and removed after
                                ' the loop; removing a row in the Deleted state takes it out of
                                ' the table without issuing a DELETE.
                                If dr.Table.TableName = "Contacts" Then
                                    list.Add(dr)
                                    RRdata.EventLog1.WriteEntry("!! CONTACT DELETE Intercept ")
                                End If

                                If dr.Table.TableName = "Vacancies" Then
                                    list1.Add(dr)
                                    RRdata.EventLog1.WriteEntry("Vacancy Delete Intercept")
                                End If

                                ' Continue For applies to the inner row loop, so the next row is
                                ' taken.
                                Continue For
                        End Select
                    Next
                End If

                If dt.TableName.ToLower = "contacts" Then
                    For Each dr As DataRow In dt.Rows
                        If dr.RowState <> DataRowState.Deleted Then
                            If dr.IsNull("LastMailShot") Then
                                ' Contacts rows without a LastMailShot get a fixed default date,
                                ' so the column is never saved as NULL.
                                dr("LastMailShot") = New DateTime(2001, 1, 2)
                                dr.EndEdit()
                            End If
                        End If
                    Next

                End If
            Next

            For Each dr As DataRow In list
                ds.Tables("Contacts").Rows.Remove(dr)
            Next

            For Each dr As DataRow In list1
                ds.Tables("Vacancies").Rows.Remove(dr)
            Next
        Catch ex As Exception
            ' If the preparation step fails, the error is logged and the data is still saved,
            ' possibly without some stamps.
            RRdata.EventLog1.WriteEntry("SaveData/SetLastupdate " + ex.ToString())
        End Try

        Try


            Using cnup As New SqlConnection(RRdata.ConnectString)
                cnup.Open()
                For Each dt As DataTable In ds.Tables

                    If dt.Rows.Count = 0 Then Continue For

                    Dim table As String = dt.TableName
                    Dim dap As New SqlDataAdapter(String.Format("SELECT * FROM {0}", QuoteName(table)), cnup)
                    ' With ContinueUpdateOnError set, a failing row gets a RowError and the
                    ' adapter moves on, so one bad row does not stop the rest of the table.
                    dap.ContinueUpdateOnError = True

                    Dim bld As New SqlCommandBuilder(dap) With {.SetAllValues = False}
                    '.setAllValues = false means only modifieddata columns updated - not all
                    bld.ConflictOption = ConflictOption.OverwriteChanges
                    ' Rows that save successfully are accepted and become Unchanged, so afterwards
                    ' only failed rows still carry errors for the HasErrors scan below.
                    dap.AcceptChangesDuringUpdate = True

                    dap.Update(dt)

                    dap.Dispose()
                    bld.Dispose()

                Next

                If ds.HasErrors Then
                    'Show which table(s) and row(s) have errors
                    For Each dt As DataTable In ds.Tables
                        For Each dr As DataRow In ds.Tables(dt.TableName).Rows
                            ' Deleted rows are skipped because reading their current values
                            ' throws.
                            If dr.RowState <> DataRowState.Deleted Then
                                If dr.HasErrors Then
                                    RRdata.EventLog1.WriteEntry("Database save error " + dr.RowError + "in " + dr(0) + " " + dt.TableName)
                                End If
                            End If
                        Next
                    Next
                    Return "Save to database error"
                End If

                cnup.Close()
            End Using
            Return "OK"
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SaveData to Database" + ex.ToString())
            Return "Save to database error"
        End Try
    End Function

    ''' <summary>
    ''' Reuses the string result of SaveData and turns anything but "OK" into a one-row error table
    ''' with an empty table name, matching DBUpdate's rule that Nothing means success.
    ''' </summary>
    Public Function SaveData(ds As DataSet, loadTime As DateTime) As DataTable
        Dim result As String = SaveData(ds)
        If result <> "OK" Then Return CreateErrorTable("", Nothing, result)
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the stored Lastupdate of one row, with the table and key column bracket-quoted and the
    ''' key passed as a parameter. A missing row gives Nothing from ExecuteScalar, and NULL and
    ''' errors are mapped to Nothing too, so callers cannot tell the three apart.
    ''' </summary>
    Private Function GetLastUpdate(table As String, keyfield As String, key As String) As Object

        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()

                Dim cmd As SqlCommand = cn.CreateCommand

                cmd.CommandText = String.Format("Select Lastupdate From {0} Where {1}=@key", QuoteName(table), QuoteName(keyfield))
                cmd.Parameters.AddWithValue("@key", If(key, ""))
                Dim lastUp As Object = cmd.ExecuteScalar()

                cn.Close()
                cmd.Dispose()

                If lastUp Is DBNull.Value Then
                    Return Nothing
                Else
                    Return lastUp
                End If
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetLastUpdate " + ex.ToString() + "/" + table)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Compares one client row with the current database row that has the same key, adding a clash
    ''' row for each differing column, and returns True if any column differs.
    ''' </summary>
    Private Function Reconcile(ByRef clashTable As DataTable, ByRef dr As DataRow) As Boolean
        Dim isClash As Boolean = False
        Dim dc As DataColumn
        Dim keyfield As String = dr.Table.Columns(0).ColumnName
        Dim drOriginal As DataRow
        Dim newRow As DataRow


        Try


            Using cnColl As New SqlConnection(RRdata.ConnectString)
                cnColl.Open()

                ' Cloning the client table gives the fetched row the same columns and types, so
                ' values can be compared by column name.
                Dim dt As DataTable = dr.Table.Clone



                'If key fields are the same and lastupdates ar different then a clash exists
                Dim dap As New SqlDataAdapter(String.Format("Select * FROM {0} Where {1} = @key", dr.Table.TableName, keyfield), cnColl)
                dap.SelectCommand.Parameters.AddWithValue("@key", dr(0))

                dap.Fill(dt)
                dap.Dispose()


                cnColl.Close()


                ' The database row is gone, so there is nothing to clash with and the row is not
                ' reported.
                If dt.Rows.Count = 0 Then 'can occur if row saved by another user is deleted
                    Return False
                End If
                drOriginal = dt.Rows(0)
            End Using


            For Each dc In dr.Table.Columns
                'for all columns in the suspect row, compare to the same in the database - if any differences, add to ClashTable


                If dc.ColumnName.ToLower <> "lastupdate" Then
                    ' Values are compared as text, and Lastupdate is excluded because it always
                    ' differs on a suspect row. For example, client Phone "123" against database
                    ' "456" adds a row with "123" in column 3 and "456" in column 4.
                    If dr(dc.ColumnName).ToString <> drOriginal(dc.ColumnName).ToString Then

                        'a field that has been updated here is different to data in database - report data as a clash

                        newRow = clashTable.NewRow
                        newRow(0) = dr.Table.TableName
                        newRow(1) = dc.ColumnName
                        newRow(2) = dc.DataType
                        newRow(3) = dr(dc.ColumnName)
                        newRow(4) = drOriginal(dc.ColumnName)
                        newRow(5) = dr(0)
                        newRow(6) = "Concurrency"
                        newRow(7) = 1
                        newRow.EndEdit()
                        clashTable.Rows.Add(newRow)

                        isClash = True
                    End If
                End If
            Next
        Catch ex As Exception
            ' On error the clash rows added so far stay in clashTable, and the result reflects
            ' only those columns.
            RRdata.EventLog1.WriteEntry("Reconcile " + ex.ToString())
        End Try

        Return isClash

    End Function


    Public Sub MenusUpdated()
        Try
            ' The menu reload itself is done by RRdata.ServiceRef; this method only catches and
            ' logs its errors.
            RRdata.ServiceRef.SetMenus()

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("MenusUpdated " + ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Reassigns records from one user to another in three fixed tables plus Companies.Owner, after
    ''' checking that the target user exists in the database Users table.
    ''' </summary>
    Public Function ChangeUser(FromUser As String, ToUser As String) As String
        Dim vals As String() = {"Contacts", "CandidatesList2", "Vacancies"}
        Dim val As String

        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                Dim cmd As New SqlCommand("", cn)

                'get userid for ToUser from users
                cmd.CommandText = "SELECT UserId FROM Users WHERE UserName = @toUserTrimmed"
                cmd.Parameters.AddWithValue("@toUserTrimmed", ToUser.Trim())
                Dim userId As String = ConvertFromDBVal(Of String)(cmd.ExecuteScalar)
                If String.IsNullOrEmpty(userId) Then
                    RRdata.EventLog1.WriteEntry("ChangeUser - Target user name not in Users table - " + ToUser)
                    Return "Error in change user - new user not found in Users table"
                End If

                ' These parameters are added once and shared by every UPDATE below, with only
                ' CommandText changing; the earlier @toUserTrimmed parameter stays attached but
                ' unused.
                cmd.Parameters.AddWithValue("@userId", If(userId, ""))
                cmd.Parameters.AddWithValue("@fromUser", If(FromUser, ""))
                cmd.Parameters.AddWithValue("@toUser", ToUser)

                For Each val In vals
                    ' The UserId update must run before the UserName update, because both select
                    ' rows by the old user name, which no longer matches once renamed. The column
                    ' check reads the in-memory schema in dsDatabase, not the database.
                    If RRdata.dsDatabase.Tables(val).Columns.Contains("UserId") Then
                        'This field is not called UserId in JustCRM
                        cmd.CommandText = String.Format("UPDATE {0} SET UserId = @userId Where Username = @fromUser", val)
                        cmd.ExecuteNonQuery()
                    End If

                    cmd.CommandText = String.Format("UPDATE {0} SET UserName = @toUser WHERE UserName = @fromUser", val)
                    cmd.ExecuteNonQuery()

                Next

                cmd.CommandText = "UPDATE Companies SET Owner = @toUser WHERE Owner = @fromUser"
                cmd.ExecuteNonQuery()

                If RRdata.sendViaMSMQ Then
                    ' The open connection is passed on, so CreateSyncAttachment leaves it open and
                    ' this method closes it.
                    CreateSyncAttachment(SyncCommand.ChangeUser, "", FromUser, ToUser, "", "", cn)
                End If
                cn.Close()
                cmd.Dispose()

            End Using

            Return "Basic User transfer successful"

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("MSQIn/ChangeUser " + ex.ToString())
            Return "Error in change user"
        End Try
    End Function

    ''' <summary>
    ''' Checks both users in the cached Users table, then reassigns the old user's records in every
    ''' database column named username or owner, except in the Users table itself.
    ''' </summary>
    Public Function FullChangeUser(FromUser As String, ToUser As String) As String
        Dim sql As String = "Select Table_Name, Column_Name From information_schema.columns"
        Dim dt As New DataTable("Tables")

        Try
            Dim userId As String

            Dim col1 As New DataColumn()
            col1.DataType = Type.GetType("System.String")
            col1.ColumnName = "Table_Name"
            dt.Columns.Add(col1)

            col1 = New DataColumn()
            col1.DataType = Type.GetType("System.String")
            col1.ColumnName = "Column_Name"
            dt.Columns.Add(col1)

            ' Quotes are doubled because the name sits inside a DataTable.Select string literal;
            ' this first lookup only proves FromUser exists, since userId is overwritten by the
            ' ToUser lookup below.
            Dim das As DataRow() = RRdata.dsClientData.Tables("Users").Select(String.Format("UserName = '{0}'", If(FromUser, "").Replace("'", "''")))
            If das.Length = 0 Then
                Return "Error in change user - existing user not found in Users table"
            Else
                userId = das(0)(0).ToString
            End If

            das = RRdata.dsClientData.Tables("Users").Select(String.Format("UserName = '{0}'", If(ToUser, "").Replace("'", "''")))
            If das.Length = 0 Then
                Return "Error in change user - new user not found in Users table"
            Else
                userId = das(0)(0).ToString
            End If


            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()

                'Get a list of all tables and columns in the database
                Dim da As New SqlDataAdapter(sql, cn)
                ' information_schema.columns lists every column of every table and view, so one
                ' row per column drives the Select Case below.
                da.Fill(dt)
                da.Dispose()

                Dim cmd As New SqlCommand("", cn)
                cmd.Parameters.AddWithValue("@userId", userId)
                cmd.Parameters.AddWithValue("@fromUser", If(FromUser, ""))
                cmd.Parameters.AddWithValue("@toUser", If(ToUser, ""))

                'user name could be in any column 'likely/unlikely)
                For Each row As DataRow In dt.Rows
                    If row("Table_Name").ToString = "Users" Then Continue For
                    Select Case row("Column_Name").ToString.ToLower
                        Case "username"
                            ' As in ChangeUser, UserId is updated before Username because both
                            ' match on the old name; a table absent from dsDatabase makes this
                            ' lookup throw, which ends the run in the Catch.
                            If RRdata.dsDatabase.Tables(row("Table_Name").ToString).Columns.Contains("UserId") Then
                                'This field is not called UserId in JustCRM
                                cmd.CommandText = String.Format("UPDATE {0} SET UserId = @userId Where Username = @fromUser", row("Table_Name").ToString)
                                ' Each statement is logged before it runs, and none run inside a
                                ' transaction, so after a failure the log shows which updates were
                                ' already applied.
                                RRdata.EventLog1.WriteEntry(cmd.CommandText)
                                cmd.ExecuteNonQuery()
                            End If

                            cmd.CommandText = String.Format("UPDATE {0} SET Username = @toUser WHERE Username = @fromUser", row("Table_Name").ToString)
                            RRdata.EventLog1.WriteEntry(cmd.CommandText)
                            cmd.ExecuteNonQuery()

                        Case "owner"
                            cmd.CommandText = String.Format("UPDATE {0} SET Owner = @toUser WHERE Owner = @fromUser", row("Table_Name").ToString)
                            RRdata.EventLog1.WriteEntry(cmd.CommandText)
                            cmd.ExecuteNonQuery()
                    End Select
                Next

                dt.Dispose()


                If RRdata.sendViaMSMQ Then
                    CreateSyncAttachment(MsgType.FullChangeUser, "", FromUser, ToUser, "", "", cn)
                End If

                cn.Close()
                cmd.Dispose()
                Return "Full User transfer successful"
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("ChangeUser " + ex.ToString())
            Return "Error in change user"
        End Try
    End Function

    ''' <summary>
    ''' Adds one to an integer column of the row whose first schema column equals Id and returns the
    ''' new value; on error it returns whatever value held, which is 0 if the read failed.
    ''' </summary>
    Public Function IncrementItem(Table As String, Id As String, Col As String) As Integer
        'Called by client for Clicks and Clicks2
        Dim value As Integer
        Try
            Dim keyfield As String = RRdata.dsDatabase.Tables(Table).Columns(0).ColumnName
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                Dim cmd As SqlCommand = New SqlCommand("", cn)
                cmd.Parameters.AddWithValue("@id", If(Id, ""))
                cmd.Transaction = cn.BeginTransaction()
                ' UPDLOCK with HOLDLOCK keeps the row locked until commit, so two callers cannot
                ' both read 41 and both write 42; a stored 41 instead returns 42 to one caller and
                ' 43 to the next.
                cmd.CommandText = String.Format("SELECT {0} FROM {1} WITH (UPDLOCK, HOLDLOCK) WHERE {2} = @id", QuoteName(Col), Table, keyfield)
                value = CInt(cmd.ExecuteScalar() + 1)

                ' The new value is written as a literal number rather than a parameter; the
                ' increment is computed here, not in SQL.
                cmd.CommandText = String.Format("UPDATE {0} SET {1} = {2} WHERE {3} = @id", Table, QuoteName(Col), value, keyfield)
                cmd.ExecuteNonQuery()
                ' If anything throws before this commit, the transaction is never committed and
                ' disposing the connection rolls it back.
                cmd.Transaction.Commit()
                cmd.Dispose()
                cn.Close()
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("IncrementItem " + ex.ToString())
        End Try

        Return value
    End Function

    Public Function DeleteItem(ItemType As String, Id As String) As Boolean
        ' Vacancies are refused before any database work, whatever the letter case of ItemType.
        If ItemType.ToLower = "vacancies" Then Return False

        Try


            Dim dl As New DeleteEntity(RRdata.ConnectString)
            ' The deletion itself is handled by DeleteEntity.PerformDeletes; a Nothing result
            ' counts as not deleted.
            Dim dlR As DeleteRecord = dl.PerformDeletes(ItemType, Id)
            If dlR Is Nothing Then Return False

            If dlR.Deleted Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DeleteItem " + ex.ToString())
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs client-supplied SQL text and returns True on success; False covers both refused
    ''' commands and execution errors.
    ''' </summary>
    Public Function SQLNonQuery(command As String) As Boolean
        Dim newCommand As String

        ' Commands starting with DROP are refused, as are DELETE commands targeting the
        ' display-name pattern checked below.
        If command.TrimStart.ToLower.StartsWith("drop") Then Return False
        If command.TrimStart.ToLower.StartsWith("delete") Then
            If command = "Delete From Contacts Where DisplayName Like 'Click Name%'" Then Return False
            If command.ToLower.Contains("displayname like 'click name") Then Return False
        End If

        ' Only LogData text updates are rewritten for quoting; this check does not trim leading
        ' spaces, unlike the checks above.
        If command.ToLower.StartsWith("update logdata set t") Then
            newCommand = CheckForQuotes(command)
        Else
            newCommand = command
        End If

        Using cn As New SqlConnection(RRdata.ConnectString)
            cn.Open()
            Dim cmnd As New SqlCommand("", cn)

            Try
                cmnd.CommandText = newCommand
                cmnd.ExecuteNonQuery()
                cmnd.Dispose()
                cn.Close()
                Return True

            Catch ex As Exception
                cn.Close()
                RRdata.EventLog1.WriteEntry("SQLNonQuery " + ex.ToString() + " " + command)
                Return False
            End Try


        End Using

    End Function

    ''' <summary>
    ''' Rewrites a LogData text update so that every quote in the text value is doubled exactly
    ''' once, whether the client sent it single or already doubled. If either marker is missing,
    ''' Substring throws and the command comes back unchanged.
    ''' </summary>
    Private Function CheckForQuotes(command As String) As String
        'The Text value for LogData may contain the offending single quote - this is the only value that ever does
        'So assume only Text contains the bad quote.
        'command is in the form
        'Update Logdata Set Text = N'Text Value' Where LogDataId = 1

        Try


            ' For "Update Logdata Set Text = N'It''s ok' Where LogDataId = 1", idx points at "N'"
            ' and idx1 at "Where", so lastBit becomes "Where LogDataId = 1".
            Dim idx As Integer = command.IndexOf("N'")
            Dim idx1 As Integer = command.ToLower.IndexOf("where logdataid")
            Dim lastBit As String = command.Substring(idx1, command.Length - idx1)
            Dim newBit As String = command.Substring(0, idx1).Trim
            newBit = newBit.Remove(newBit.Length - 1, 1) 'remove last quote
            ' Dropping the closing quote and everything up to "N'" leaves the bare value, "It''s
            ' ok" in the example.
            newBit = newBit.Substring(idx + 2)  'Text value only

            Dim sb As New StringBuilder()
            sb.Append(newBit)
            sb.Replace("''", "'")   'Change the bad '' back to a '
            ' Collapsing first and then doubling makes both "It's" and "It''s" become "It''s", so
            ' an already-escaped quote is not doubled twice.
            sb.Replace("'", "''")   'Add a second quote so that the field is saved with one

            'Now add the first bit to the last bit - need to add the '' back in
            sb.Insert(0, "Update LogData Set Text = N'")
            sb.Append("' " + lastBit)
            Return sb.ToString
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CheckForQuotes " + ex.ToString() + " " + command)
            Return command
        End Try
    End Function

    ''' <summary>
    ''' Returns the ReSkill2 count, -2 if an auto-skill run is already in progress, or -1 on error.
    ''' </summary>
    Public Function ReSkillCandidates(sector As String) As Integer
        Try
            Dim inProgress As Boolean = False

            ' The mutex makes the test and the set of autoSkillInProgress one step, so two callers
            ' cannot both see False and both start a run.
            Service1.autoSkillMutex.WaitOne()
            If RRdata.autoSkillInProgress Then
                inProgress = True
            Else
                RRdata.autoSkillInProgress = True
            End If
            Service1.autoSkillMutex.ReleaseMutex()

            If inProgress Then
                Return -2
            End If

            Dim count As Integer
            Try
                Dim rs As New ReSkill2()

                count = rs.ReSkill()
            Finally
                ' The flag is cleared in Finally, so a run that fails does not block later runs.
                RRdata.autoSkillInProgress = False
            End Try
            Return count
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("ReSkillCandidates " + ex.ToString())
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Same guard and return codes as ReSkillCandidates, but passes the given skills list to the
    ''' skill run.
    ''' </summary>
    Public Function AddCandidateSkills(sector As String, skills As ArrayList) As Integer
        Try

            Dim inProgress As Boolean = False

            Service1.autoSkillMutex.WaitOne()
            If RRdata.autoSkillInProgress Then
                inProgress = True
            Else
                RRdata.autoSkillInProgress = True
            End If
            Service1.autoSkillMutex.ReleaseMutex()

            If inProgress Then
                Return -2
            End If

            Dim count As Integer
            Try
                Dim rs As New ReSkill2()

                count = rs.ReSkill(skills)
            Finally
                RRdata.autoSkillInProgress = False
            End Try
            Return count

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AddCandidateSkills " + ex.ToString())
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Params must supply Table, Column and KeyColumn, which are bracket-quoted, plus Value and Id,
    ''' which are parameters. A missing Value or Id becomes an empty string, and True is returned
    ''' even if no row matched.
    ''' </summary>
    Public Function SetStringItem(Params As Hashtable) As Boolean
        Try


            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()

                Dim cmnd As New SqlCommand("", cn)
                cmnd.CommandText = String.Format("Update {0} SET {1} = @value WHERE {2} = @id ", QuoteName(CStr(Params("Table"))), QuoteName(CStr(Params("Column"))), QuoteName(CStr(Params("KeyColumn"))))
                cmnd.Parameters.AddWithValue("@value", If(Params("Value"), ""))
                cmnd.Parameters.AddWithValue("@id", If(Params("Id"), ""))

                cmnd.ExecuteNonQuery()
                cmnd.Dispose()
                cn.Close()
                Return True
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SetStringItem " + ex.ToString())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Records a sync request as an Attachments row with Type 10 and the command code in
    ''' AttachmentType. It uses the caller's connection when one is given and leaves it open;
    ''' otherwise it opens its own and closes it in Finally. Errors are logged but not reported to
    ''' the caller.
    ''' </summary>
    Private Sub CreateSyncAttachment(attachtype As Integer, Id As String, Ref As String, Folder As String, Filename As String,
                                     ByVal text As String, ByVal connection As SqlConnection)
        Dim cn As SqlConnection = Nothing
        Dim cmdStr As String = "Insert Into Attachments (AttachmentId, Id, Type, AttachmentType, Ref, Folder, Filename, Text, DateAttached) Values (@attachmentId, @id,10, @attachmentType, @ref, @folder, @filename, @text, @dateAttached) "
        Try
            If connection Is Nothing Then
                cn = New SqlConnection(RRdata.ConnectString)
                cn.Open()
            Else
                cn = connection
            End If

            Dim cmnd As New SqlCommand(cmdStr, cn)
            cmnd.Parameters.AddWithValue("@attachmentId", GetStringKey())
            cmnd.Parameters.AddWithValue("@id", If(Id, ""))
            cmnd.Parameters.AddWithValue("@attachmentType", attachtype.ToString)
            cmnd.Parameters.AddWithValue("@ref", If(Ref, ""))
            cmnd.Parameters.AddWithValue("@folder", If(Folder, ""))
            cmnd.Parameters.AddWithValue("@filename", If(Filename, ""))
            cmnd.Parameters.AddWithValue("@text", If(text, ""))
            ' "yyy" prints the full year for four-digit years, and seconds are always written as
            ' 00.
            cmnd.Parameters.AddWithValue("@dateAttached", DateTime.Now.ToString("yyy-MM-ddTHH:mm:00"))
            cmnd.ExecuteNonQuery()
            cmnd.Dispose()
            Return

        Catch ex As Exception

            RRdata.EventLog1.WriteEntry("CreateSyncAttachment " + ex.ToString() + " " + cmdStr)

            Return

        Finally
            If connection Is Nothing Then
                cn.Close()
            End If
        End Try
    End Sub

    Public Function GetStringKey() As String
        Try
            ' Key format is six random digits, a dash, four random digits, a dash, then the
            ' two-digit year followed by an unpadded day of year from 1 to 366; collisions are
            ' unlikely but not excluded.
            Return RRdata.RandomNo.Next(100000, 999999).ToString() + "-" + RRdata.RandomNo.Next(1000, 9999).ToString() + "-" + DateTime.Now.ToString("yy") + DateTime.Now.DayOfYear.ToString

        Catch ex As Exception
            Return Now.ToOADate.ToString
        End Try
    End Function

    Public Function SendData(site As String, diffgram As DataSet) As Boolean
        Try
            If Not RRdata.sendCommandMSMQ Then
                Return False
            End If

            ' RSFolder is concatenated directly, so it must end with a path separator; the file
            ' name is the current OLE Automation date as text.
            Dim fileName As String = RRdata.RSFolder + "DBSync\" + DateTime.Now.ToOADate.ToString() + ".xml"
            ' DiffGram mode keeps the original and current versions and row states, so the
            ' receiving side can replay the same changes.
            diffgram.WriteXml(fileName, XmlWriteMode.DiffGram)

            ' The file path goes into Ref and the trimmed, lower-cased site name into Text.
            CreateSyncAttachment(SyncCommand.SendSync, "", fileName, "", "", site.Trim().ToLower(), Nothing)
            Return True

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SendData " + ex.ToString())
        End Try
        Return False
    End Function

    Public Function SendFile(site As String, filename As String) As Boolean
        Try
            If Not RRdata.sendCommandMSMQ Then
                Return False
            End If

            ' The client's path is mapped to the server's data folder; an empty result, from a
            ' rejected or unrecognised path, means nothing is sent.
            Dim fileName1 As String = GetFileName(filename)
            If String.IsNullOrEmpty(fileName1) Then Return False

            CreateSyncAttachment(SyncCommand.SendFile, "", fileName1, "", "", site.Trim().ToLower(), Nothing)
            Return True

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SendFile " + ex.ToString())
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Maps a client file path to the server path and returns "" for an empty path, any ".."
    ''' segment or an unrecognised folder.
    ''' </summary>
    Private Function GetFileName(FileName As String) As String

        Try
            If FileName = "" Then
                Return ""
            End If
            For Each sPart As String In FileName.Split("\"c, "/"c)
                If sPart.Trim() = ".." Then Return ""
            Next
            ' Fragments are searched in the directory part only, and the first match in this order
            ' wins. For "C:\Client\RS\CVData\a.doc", "cvdata" is found at 13, giving RSFolder +
            ' "CVData\a.doc".
            Dim folder As String = System.IO.Path.GetDirectoryName(FileName)
            Dim loc As Integer = folder.ToLower.IndexOf("cvdata")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("cvsum")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("templ")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            ' Because "delet" is tested before "vacanc", a path such as
            ' "...\Vacancies\Deleted\x.doc" maps to RSFolder + "Deleted\x.doc".
            loc = folder.ToLower.IndexOf("delet")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("vacanc")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("candidates")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("customd")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)
            loc = folder.ToLower.IndexOf("callcen")
            If loc >= 0 Then Return RRdata.RSFolder + FileName.Substring(loc)


            ' Unlike the checks above, this match is case-sensitive and keeps only the bare file
            ' name under programFiles.
            If folder.Contains("AddIns") Then
                Return RRdata.programFiles + "\EVRORO\AddIns2\" + Path.GetFileName(FileName)
            End If


        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetFileName " + ex.ToString())

        End Try
        Return ""
    End Function

End Class
