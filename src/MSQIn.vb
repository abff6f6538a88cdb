Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
''' <summary>
''' Listens on a private MSMQ queue and applies each received message to the SQL Server database or
''' to the attachment folder, choosing the action from the message's AppSpecific value. Errors are
''' written to the event log, and receive-loop failures raise MessagingInputError.
''' </summary>
Public Class MSQIn
    ''' <summary>
    ''' Opened or created by SetQ. ReceiveCompleted re-arms reception on it after each message, and
    ''' the error handlers detach from it.
    ''' </summary>
    Private myQueue As Messaging.MessageQueue
    ''' <summary>
    ''' Used only to turn the byte Extension of a GetAttachment message back into a string.
    ''' </summary>
    Private AE As New ASCIIEncoding
    ''' <summary>
    ''' Filled by SetQ from the Description of the first service row of type 7. CheckQueueLength
    ''' does nothing while this is empty, so the queue-length alert depends on SetQ getting that
    ''' far.
    ''' </summary>
    Private supportEmailAddress As String = ""
    ''' <summary>
    ''' Raised when queue setup fails with a MessageQueueException, or when the receive loop stops
    ''' after any error, so a listener can react.
    ''' </summary>
    Public Event MessagingInputError()
    Public Sub New()
        Randomize()
        ' The Boolean result is ignored here, so a failed setup shows only in the event log and,
        ' for queue errors, through MessagingInputError. The start entry below is written either
        ' way.
        SetQ()
        RRData.EventLog1.WriteEntry("Message Queueing Input Process Started")
    End Sub
    ''' <summary>
    ''' Returns True once the queue is ready and the first asynchronous receive is pending. Returns
    ''' False, with no queue touched, if no service row of type 7 exists, and False after detaching
    ''' the handler if anything throws.
    ''' </summary>
    Public Function SetQ() As Boolean
        Try
            Dim drSupportEmailAddress() As DataRow
            ' Only the first matching row is used: its Description supplies the support address
            ' and its ConnectionString the queue name.
            drSupportEmailAddress = RRdata.dsClientData.Tables("Services").Select("ServiceType = 7")
            If drSupportEmailAddress.Length = 0 Then Return False
            supportEmailAddress = drSupportEmailAddress(0)("Description").ToString.Trim

            ' Stored in shared RRData so that CheckQueueLength can build the performance-counter
            ' instance name from it.
            RRData.inputQueue = drSupportEmailAddress(0)("ConnectionString").ToString.Trim
            ' The queue lives in the local machine's private store. For example, the name Inbound
            ' gives the path .\Private$\Inbound, which is created if it is missing.
            If Not Messaging.MessageQueue.Exists(".\Private$\" & RRData.inputQueue) Then
                myQueue = Messaging.MessageQueue.Create(".\Private$\" & RRData.inputQueue)
            Else
                myQueue = New Messaging.MessageQueue(".\Private$\" & RRData.inputQueue)
            End If
            Dim MPF As New Messaging.MessagePropertyFilter
            With MPF
                ' ClearAll followed by re-enabling these four properties limits what each receive
                ' reads to what the handler uses: Body, Label, AppSpecific and Extension.
                .ClearAll()
                .Body = True
                .Label = True
                .AppSpecific = True
                .Extension = True
            End With
            myQueue.MessageReadPropertyFilter = MPF
            ' The XML formatter can deserialize bodies of type DataSet or String. ImportFile swaps
            ' in a binary formatter for file payloads before reading the body.
            myQueue.Formatter = New Messaging.XmlMessageFormatter(New Type() {GetType(DataSet), GetType(String)})
            ' The handler is attached before BeginReceive so that the first completion already has
            ' a handler.
            AddHandler myQueue.ReceiveCompleted, AddressOf ReceiveCompleted
            myQueue.BeginReceive()
        Catch exMsgQueue As Messaging.MessageQueueException
            ' Undoes the AddHandler if the exception came after it, so a half-set-up queue has no
            ' handler attached.
            If myQueue IsNot Nothing Then RemoveHandler myQueue.ReceiveCompleted, AddressOf ReceiveCompleted
            GarteLix.RRdata.EventLog1.WriteEntry("MsgIn/SetQ error: " & exMsgQueue.Message)
            RaiseEvent MessagingInputError()
            Return False

        Catch ex As Exception
            ' Unlike the queue-error branch, this branch only logs and returns False, without
            ' raising MessagingInputError.
            If myQueue IsNot Nothing Then RemoveHandler myQueue.ReceiveCompleted, AddressOf ReceiveCompleted
            GarteLix.RRdata.EventLog1.WriteEntry("MsgIn/SetQ error: " & ex.ToString)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Samples the MSMQ "Messages in Queue" counter for the input queue. At or above
    ''' RRData.QueueLengthAlert it mails an alert, if a mailer is configured, and logs a warning.
    ''' Any failure is only logged.
    ''' </summary>
    Public Sub CheckQueueLength()
        If Not String.IsNullOrEmpty(supportEmailAddress) Then
            Dim MPF As New Messaging.MessagePropertyFilter
            Dim perfc As New PerformanceCounter
            Try
                With perfc
                    .CategoryName = "MSMQ Queue"
                    .CounterName = "Messages in Queue"
                    ' Instance names take the form machine\private$\queue. For example, machine
                    ' SRV1 and queue Inbound give SRV1\private$\Inbound.
                    .InstanceName = String.Format("{0}\private$\{1}", Environment.MachineName, RRData.inputQueue)
                    .MachineName = Environment.MachineName
                End With
                ' Two samples taken 100 ms apart are combined by CounterSample.Calculate into the
                ' counter's value.
                Dim firstSample As CounterSample = perfc.NextSample()
                System.Threading.Thread.Sleep(100)
                ' CInt rounds the floating-point result to a whole message count.
                Dim l As Integer = CInt(CounterSample.Calculate(firstSample, perfc.NextSample()))
                ' With QueueLengthAlert = 500, a count of 500 triggers the alert and a count of
                ' 499 does not.
                If l >= RRData.QueueLengthAlert Then
                    If RRData.AlertMailer IsNot Nothing Then RRData.AlertMailer.SendMail("Messaging input queue length is " & l.ToString)
                    RRData.EventLog1.WriteEntry("MSQ: Warning - Input queue length is " & l.ToString)
                End If
            Catch ex As Exception
                RRData.EventLog1.WriteEntry("CheckQueueLength error: " & ex.ToString)
            Finally
                ' Releases the counter whether or not the read succeeded.
                perfc.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ends the pending receive, dispatches on AppSpecific, then re-arms with BeginReceive, so
    ''' messages are handled one at a time in arrival order. Any exception skips the re-arm,
    ''' detaches the handler and raises MessagingInputError. After that, this instance reads no more
    ''' messages unless SetQ attaches the handler again.
    ''' </summary>
    Private Sub ReceiveCompleted(ByVal Sender As Object, ByVal args As System.Messaging.ReceiveCompletedEventArgs)
        Dim q As Messaging.MessageQueue = Nothing
        Dim ds As DataSet
        Dim dirPath As String
        Try
            q = CType(Sender, System.Messaging.MessageQueue)
            ' Returns the message whose arrival fired this event. Only the properties enabled in
            ' SetQ's filter are populated.
            Dim msg As Messaging.Message = q.EndReceive(args.AsyncResult)
            ' A value matched by no case is read and dropped without action.
            Select Case msg.AppSpecific
                Case MsgType.DBUpdate
                    ' The Label carries the sending server's id, which is passed on so rows
                    ' missing here can request their attachments from it.
                    ds = CType(msg.Body, DataSet)
                    DBUpdate(ds, msg.Label)
                    ds.Dispose()
                Case MsgType.Attachment
                    ImportFile(msg)
                Case MsgType.DeleteAttachment
                    ' For deletes the Label holds the file path. An unmapped name yields an empty
                    ' string, for which File.Exists is false, so nothing is deleted.
                    Dim fn As String = GetFileName(msg.Label)
                    If File.Exists(fn) Then File.Delete(fn)
                Case MsgType.MoveAttachment
                    ' For moves the Body holds the source path and the Label the destination. Both
                    ' are remapped under RRData.RSFolder, and the target folder is created before
                    ' the move. Nothing happens if the source file is absent.
                    Dim fn As String = GetFileName(msg.Body)
                    If File.Exists(fn) Then
                        Dim fn2 As String = GetFileName(msg.Label)
                        dirPath = System.IO.Path.GetDirectoryName(fn2)
                        If Not System.IO.Directory.Exists(dirPath) Then System.IO.Directory.CreateDirectory(dirPath)
                        ' If fn2 already exists, File.Move throws and the general handler below
                        ' stops reception.
                        File.Move(fn, fn2)
                    End If
                Case MsgType.ChangeUser
                    ' The Body is the old user name and the Label the new one.
                    ChangeUser(msg.Body, msg.Label)
                Case MsgType.GetAttachment
                    ' Records a request row in Attachments of type Dataset on a fresh connection.
                    ' The ASCII-decoded Extension becomes the Id, the string Body the Ref, and the
                    ' Label the Folder.
                    CreateSyncAttachment(MsgType.Dataset, AE.GetString(msg.Extension), CType(msg.Body, String), msg.Label, "", "", Nothing)
                Case MsgType.Dataset
                    ds = CType(msg.Body, DataSet)
                    InputDataset(ds)
                    ds.Dispose()
                Case MsgType.DBCommands
                    SQLCommand(msg.Body)
                Case MsgType.DeleteItem
                    ' The Body names the item type and the Label the id. An unrecognised type
                    ' still clears the shared tables.
                    DeleteItem(msg.Body, msg.Label)
                Case MsgType.FullChangeUser
                    FullChangeUser(msg.Body, msg.Label)
            End Select
            ' The message is released before BeginReceive asks for the next one.
            msg.Dispose()
            q.BeginReceive()
        Catch exMsgQueue As Messaging.MessageQueueException
            RemoveHandler myQueue.ReceiveCompleted, AddressOf ReceiveCompleted
            GarteLix.RRdata.EventLog1.WriteEntry("MsgIn/Receive error: " & exMsgQueue.Message)
            RaiseEvent MessagingInputError()
        Catch ex As Exception
            RemoveHandler myQueue.ReceiveCompleted, AddressOf ReceiveCompleted
            GarteLix.RRdata.EventLog1.WriteEntry("MsgIn error: " & ex.ToString)
            RaiseEvent MessagingInputError()
        End Try
    End Sub

    ''' <summary>
    ''' Reconciles each row's RowState with what exists in the database, then writes each non-empty
    ''' table back through a command-builder adapter. Added rows whose key already exists become
    ''' updates. Modified rows whose key is missing become inserts, except in Contacts, Companies
    ''' and Vacancies: there an attachment request is recorded for serverId and the row is made
    ''' Unchanged, so the adapter skips it.
    ''' </summary>
    Private Sub DBUpdate(ByRef ds As DataSet, ByVal serverId As String)
        Dim cmd As SqlClient.SqlCommand
        Dim ad As SqlClient.SqlDataAdapter
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim tnm As String = ""
        Dim rowexists As Boolean
        ' The connection is opened outside the Try, so an open failure propagates to
        ' ReceiveCompleted and stops reception.
        Using db As New SqlClient.SqlConnection(RRData.ConnectString)
            db.Open()
            Try
                cmd = New SqlClient.SqlCommand("", db)
                For Each dt In ds.Tables
                    For Each dr In dt.Rows
                        ' Deleted rows are left alone so the adapter later issues their DELETE.
                        ' Reading dr(0) on a deleted row would throw.
                        If dr.RowState = DataRowState.Deleted Then Continue For
                        ' Existence is tested using the first column as the key. For example,
                        ' table Contacts with first column ContactId gives SELECT ContactId FROM
                        ' Contacts WHERE ContactId = @Key.
                        cmd.CommandText = String.Format("SELECT {1} FROM {0} WHERE {1} = @Key", dt.TableName, dt.Columns(0).ColumnName)
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Key", dr(0).ToString)
                        Try
                            ' ExecuteScalar returns Nothing when no row matches, and that is the
                            ' only existence test.
                            If cmd.ExecuteScalar Is Nothing Then
                                rowexists = False
                            Else
                                rowexists = True
                            End If
                            Select Case dr.RowState
                                Case DataRowState.Added
                                    If rowexists = True Then
                                        ' AcceptChanges followed by SetModified turns an insert
                                        ' into an update and avoids a duplicate-key insert.
                                        ' SetModified works only on an Unchanged row, hence
                                        ' AcceptChanges first.
                                        dr.AcceptChanges()
                                        dr.SetModified()
                                    End If
                                Case DataRowState.Modified
                                    If rowexists = False Then
                                        'not on database so add it
                                        If dt.TableName = "Contacts" Or dt.TableName = "Companies" Or dt.TableName = "Vacancies" Then
                                            ' The table name goes in as Ref and the key as Folder.
                                            ' The row is then marked Unchanged so the adapter
                                            ' writes nothing for it.
                                            CreateSyncAttachment(MsgType.GetAttachment, serverId, dt.TableName, dr(0), "", "", Nothing)
                                            dr.AcceptChanges()
                                            dr.EndEdit()
                                        Else
                                            ' AcceptChanges followed by SetAdded turns the update
                                            ' into an insert. SetAdded also requires an Unchanged
                                            ' row.
                                            dr.AcceptChanges()
                                            dr.SetAdded()
                                            dr.EndEdit()
                                        End If
                                    End If
                            End Select
                        Catch ex As Exception
                            ' A failed lookup is logged and the row keeps its original state, so
                            ' the write pass still tries it.
                            GarteLix.RRData.EventLog1.WriteEntry("MSQIn/DBUpdate/RowState " & ex.ToString)
                        End Try
                    Next
                Next
                cmd.Dispose()
                For Each dt In ds.Tables
                    If dt.Rows.Count = 0 Then Continue For
                    tnm = dt.TableName
                    ' SELECT * lets the command builder derive the INSERT, UPDATE and DELETE
                    ' commands, which requires the table to have a primary key.
                    ad = New SqlClient.SqlDataAdapter(String.Format("SELECT * FROM {0}", tnm), db)
                    Dim cb As New SqlClient.SqlCommandBuilder(ad)
                    ' OverwriteChanges makes the generated UPDATE and DELETE match on the key
                    ' only, so the incoming values replace whatever the database holds.
                    cb.ConflictOption = ConflictOption.OverwriteChanges
                    ' Tables are written in ds.Tables order. A failure in one table skips the
                    ' remaining tables, while tables already written stay written.
                    ad.Update(dt)
                    ad.Dispose()
                    cb.Dispose()
                Next
                db.Close()
                Exit Sub
            Catch cex As DBConcurrencyException
                db.Close()
                GarteLix.RRData.EventLog1.WriteEntry("DBUpdate Concurrency Error " & cex.ToString)
                Exit Sub
            Catch ex As Exception
                db.Close()
                ' The table name logged is that of the loop variable at the point of failure.
                GarteLix.RRData.EventLog1.WriteEntry("DBUpdate Error " & dt.TableName & "  " & ex.ToString)
                Exit Sub
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Writes the binary body of an attachment message to the path mapped from its Label, replacing
    ''' any existing file. Nothing is written when the Label maps to no known folder.
    ''' </summary>
    Private Sub ImportFile(ByRef msg As System.Messaging.Message)
        ' Setting the binary formatter before Body is read makes the body deserialize as a byte
        ' array instead of XML.
        msg.Formatter = New System.Messaging.BinaryMessageFormatter
        Dim fs As FileStream = Nothing
        Dim bw As BinaryWriter = Nothing
        Dim dirPath As String
        Try
            ' fn is typed Object, so the comparison and the calls below are late-bound on the
            ' returned string.
            Dim fn As Object = GetFileName(msg.Label)
            If fn = "" Then Exit Sub
            dirPath = System.IO.Path.GetDirectoryName(fn)
            If Not System.IO.Directory.Exists(dirPath) Then System.IO.Directory.CreateDirectory(dirPath)
            ' Deleting first ensures a shorter new payload cannot leave trailing bytes of the old
            ' file under OpenOrCreate.
            If File.Exists(fn) Then File.Delete(fn)

            fs = New FileStream(fn, FileMode.OpenOrCreate)
            bw = New BinaryWriter(fs)
            ' The whole byte array is written, from offset 0 for its full length.
            bw.Write(msg.Body, 0, msg.Body.GetLength(0))
            bw.Flush()

        Catch ex As Exception
            RRData.EventLog1.WriteEntry("MsgIn/SaveFile error: " & ex.ToString)
        Finally
            ' The writer is closed before the stream. Closing the writer also closes the stream,
            ' so the second Close has nothing left to do.
            If bw IsNot Nothing Then bw.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Upserts every row of an incoming DataSet: an existence check on the first column marks each
    ''' row as added or modified, then each non-empty table is written back with key-only conflict
    ''' handling. Unlike DBUpdate, the sender's row states are discarded and no deletes are applied.
    ''' </summary>
    Private Sub InputDataset(ByRef ds As DataSet)
        Dim cmd As SqlClient.SqlCommand
        Dim ad As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim dr As DataRow
        Dim tnm As String = ""
        ' Makes every row Unchanged, which SetAdded and SetModified require. Rows marked deleted
        ' are removed at this point.
        ds.AcceptChanges()
        Using db As New SqlClient.SqlConnection(RRData.ConnectString)
            db.Open()
            ' The connection and the lookup pass sit outside any Try, so an open failure
            ' propagates to ReceiveCompleted and stops reception.
            cmd = New SqlClient.SqlCommand("", db)
            For Each dt In ds.Tables
                For Each dr In dt.Rows
                    cmd.CommandText = String.Format("SELECT {1} FROM {0} WHERE {1} = @Key", dt.TableName, dt.Columns(0).ColumnName)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Key", dr(0).ToString)
                    Try
                        ' A row whose key is found becomes an UPDATE, otherwise an INSERT. For
                        ' example, key 42 absent from the table yields an insert.
                        If cmd.ExecuteScalar Is Nothing Then
                            'not on database so add it
                            dr.SetAdded()
                        Else
                            dr.SetModified()
                        End If
                        dr.EndEdit()
                    Catch ex As Exception
                        ' After a failed lookup the row stays Unchanged and the write skips it.
                        GarteLix.RRData.EventLog1.WriteEntry("MSQIn/DBUpdate/RowState " & ex.ToString)
                    End Try
                Next
            Next
            cmd.Dispose()
            Try
                For Each dt In ds.Tables
                    If dt.Rows.Count = 0 Then Continue For
                    tnm = dt.TableName
                    ' As in DBUpdate, the command builder derives the write commands from SELECT
                    ' *, and OverwriteChanges matches on the key only.
                    ad = New SqlClient.SqlDataAdapter(String.Format("SELECT * FROM {0}", tnm), db)
                    Dim cb As New SqlClient.SqlCommandBuilder(ad)
                    cb.ConflictOption = ConflictOption.OverwriteChanges
                    ad.Update(dt)
                    ad.Dispose()
                    cb.Dispose()
                Next
                db.Close()
            Catch cex As DBConcurrencyException
                db.Close()
                GarteLix.RRData.EventLog1.WriteEntry("DBUpdate Error " & cex.ToString)
                Exit Sub
            Catch ex As Exception
                db.Close()
                GarteLix.RRData.EventLog1.WriteEntry("DBUpdate Error " & ex.ToString)
                Exit Sub
            End Try
        End Using
    End Sub

    Private Sub DeleteItem(ByVal ItemType As String, ByVal Id As String)
        Using db As New SqlClient.SqlConnection(RRData.ConnectString)
            db.Open()
            Dim cmd As New SqlClient.SqlCommand("", db)
            Try
                ' Added once and shared by every statement below.
                cmd.Parameters.AddWithValue("@Id", Id)
                Select Case ItemType
                    Case "Contacts"
                        cmd.CommandText = "Delete FROM Contacts WHERE ContactId = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM Candidates WHERE ContactId = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM BankDetails WHERE BankDetailsId = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM CandidateRefs WHERE RefsId = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM Interviews WHERE (CandidateId = @Id OR ClientId = @Id)"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM CandidatesList2 WHERE ContactId = @Id "
                        cmd.ExecuteNonQuery()
                    Case "Companies"
                        cmd.CommandText = "Delete FROM Companies WHERE CompanyId = @Id"
                        cmd.ExecuteNonQuery()
                    Case "Vacancies"
                        cmd.CommandText = "Delete FROM Vacancies WHERE JobNumber = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM Interviews WHERE VacancyId = @Id"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "Delete FROM CandidatesList2 WHERE JobNumber = @Id "
                        cmd.ExecuteNonQuery()
                End Select
                cmd.CommandText = "Delete FROM LogItems WHERE ItemId = @Id"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM Attachments WHERE Id = @Id"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM Addresses WHERE ContactId = @Id"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM Desktop WHERE Ref = @Id"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM Notes WHERE ContactId = @Id "
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM SkillInstances WHERE ObjectId = @Id "
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete FROM HotLists WHERE ObjectId = @Id "
                cmd.ExecuteNonQuery()
                db.Close()
                cmd.Dispose()
            Catch ex As Exception
                db.Close()
                GarteLix.RRData.EventLog1.WriteEntry("MSQIn/DeleteItem " & ex.ToString)
                Exit Sub
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' Renames a user throughout the database. Every column is read from information_schema, and in
    ''' each table other than Users, columns named username or owner are rewritten from FromUser to
    ''' ToUser; UserId is also rewritten when the cached dsDatabase table has that column. Both
    ''' names must exist in the cached Users table, or nothing is changed.
    ''' </summary>
    Private Sub FullChangeUser(ByVal FromUser As String, ByVal ToUser As String)
        Dim sSQL As String = "Select Table_Name, Column_Name From information_schema.columns"
        Dim SchemaTable As New DataTable("Tables")
        Try
            ' Both columns are defined up front so that Fill maps the query's Table_Name and
            ' Column_Name onto them.
            Dim dc As New DataColumn
            dc.DataType = Type.GetType("System.String")
            dc.ColumnName = "Table_Name"
            SchemaTable.Columns.Add(dc)
            dc = New DataColumn
            dc.DataType = Type.GetType("System.String")
            dc.ColumnName = "Column_Name"
            SchemaTable.Columns.Add(dc)

            Dim drChangeUser() As DataRow
            ' Quotes are doubled so that a name containing an apostrophe still forms a valid
            ' filter expression.
            drChangeUser = RRData.dsClientData.Tables("Users").Select(String.Format("UserName = '{0}'", If(FromUser, "").Replace("'", "''")))
            If drChangeUser.Length = 0 Then
                RRData.EventLog1.WriteEntry("Error in change user - existing user not found in Users table")
                Exit Sub
            End If
            ' The first column of the matching Users row is taken as the user id.
            Dim fromUserId As String = drChangeUser(0)(0).ToString

            drChangeUser = RRData.dsClientData.Tables("Users").Select(String.Format("UserName = '{0}'", If(ToUser, "").Replace("'", "''")))
            If drChangeUser.Length = 0 Then
                RRData.EventLog1.WriteEntry("Error in change user - new user not found in Users table")
                Exit Sub
            End If
            Dim ToUserId As String = drChangeUser(0)(0).ToString

            Using db As New SqlClient.SqlConnection(RRData.ConnectString)
                db.Open()
                Dim da As New SqlClient.SqlDataAdapter(sSQL, db)
                da.Fill(SchemaTable)
                da.Dispose()
                Dim cmd As New SqlClient.SqlCommand("", db)
                cmd.Parameters.AddWithValue("@ToUserId", ToUserId)
                cmd.Parameters.AddWithValue("@ToUser", ToUser)
                cmd.Parameters.AddWithValue("@FromUser", FromUser)
                For Each drTable As DataRow In SchemaTable.Rows
                    If drTable("Table_Name").ToString = "Users" Then Continue For
                    ' Column names are matched case-insensitively, so UserName, USERNAME and
                    ' username all qualify.
                    Select Case drTable("Column_Name").ToString.ToLower
                        Case "username"
                            ' The UserId update runs before the Username update because its WHERE
                            ' clause still needs the old name.
                            If RRdata.dsDatabase.Tables(drTable("Table_Name").ToString).Columns.Contains("UserId") Then
                                cmd.CommandText = String.Format("UPDATE {0} SET UserId = @ToUserId Where Username = @FromUser", drTable("Table_Name").ToString)
                                ' Each statement is logged before it runs, which shows how far the
                                ' change got if one fails.
                                RRdata.EventLog1.WriteEntry(cmd.CommandText)
                                cmd.ExecuteNonQuery()
                            End If
                            cmd.CommandText = String.Format("UPDATE {0} SET Username = @ToUser WHERE Username = @FromUser", drTable("Table_Name").ToString)
                            RRdata.EventLog1.WriteEntry(cmd.CommandText)
                            cmd.ExecuteNonQuery()
                        Case "owner"
                            cmd.CommandText = String.Format("UPDATE {0} SET Owner = @ToUser WHERE Owner = @FromUser", drTable("Table_Name").ToString)
                            RRdata.EventLog1.WriteEntry(cmd.CommandText)
                            cmd.ExecuteNonQuery()
                    End Select
                Next
                SchemaTable.Dispose()
                db.Close()
                cmd.Dispose()
                RRdata.EventLog1.WriteEntry("Full change user performed successfully")
            End Using

        Catch ex As Exception
            RRData.EventLog1.WriteEntry("ChangeUser " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A narrower rename limited to Contacts, CandidatesList2, Vacancies and the Companies owner.
    ''' The target's UserId is looked up in the database rather than in the cached Users table, and
    ''' the rename is skipped when it is not found.
    ''' </summary>
    Private Sub ChangeUser(ByVal FromUser As String, ByVal ToUser As String)
        Dim tables() As String = {"Contacts", "CandidatesList2", "Vacancies"}
        Dim t As String
        Try
            Using db As New SqlClient.SqlConnection(RRData.ConnectString)
                db.Open()
                Dim cmd As New SqlClient.SqlCommand("", db)
                cmd.CommandText = "SELECT UserId FROM Users WHERE UserName = @TargetUser"
                ' The lookup uses the trimmed target name, while the updates below write ToUser as
                ' given.
                cmd.Parameters.AddWithValue("@TargetUser", ToUser.Trim)
                Dim UserId As String = cmd.ExecuteScalar
                ' When no user matches, ExecuteScalar returns Nothing, which leaves UserId empty
                ' and ends the method here.
                If String.IsNullOrEmpty(UserId) Then
                    RRData.EventLog1.WriteEntry("ChangeUser - Target user name not in Users table - " & ToUser)
                    Exit Sub
                End If
                cmd.Parameters.AddWithValue("@UserId", If(UserId, ""))
                cmd.Parameters.AddWithValue("@ToUser", ToUser)
                cmd.Parameters.AddWithValue("@FromUser", If(FromUser, ""))

                For Each t In tables
                    If RRdata.dsDatabase.Tables(t).Columns.Contains("UserId") Then
                        ' UserId is set before UserName so that its WHERE clause still finds rows
                        ' by the old name.
                        cmd.CommandText = String.Format("UPDATE {0} SET UserId = @UserId Where Username = @FromUser", t)
                        cmd.ExecuteNonQuery()
                    End If

                    cmd.CommandText = String.Format("UPDATE {0} SET UserName = @ToUser WHERE UserName = @FromUser", t)
                    cmd.ExecuteNonQuery()
                Next
                cmd.CommandText = "UPDATE Companies SET Owner = @ToUser WHERE Owner = @FromUser"
                cmd.ExecuteNonQuery()
                db.Close()
                cmd.Dispose()
            End Using

        Catch ex As Exception
            RRData.EventLog1.WriteEntry("MSQIn/ChangeUser " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the received text as a single non-query batch on a new connection. Failures are logged
    ''' together with the command text.
    ''' </summary>
    Private Sub SQLCommand(ByVal command As String)
        Try
            Using db As New SqlClient.SqlConnection(RRData.ConnectString)
                db.Open()
                Dim cmd As New SqlClient.SqlCommand("", db)
                cmd.CommandText = command
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            End Using
        Catch ex As Exception
            RRData.EventLog1.WriteEntry("MSQIn/SQL Command " & ex.ToString & " " & command)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a path from another machine onto RRData.RSFolder by cutting it at the first of a fixed
    ''' list of folder markers, tried in order and matched case-insensitively. For example,
    ''' C:\Data\CVData\a.doc becomes RSFolder followed by CVData\a.doc. A path containing none of
    ''' the markers maps to an empty string.
    ''' </summary>
    Private Function GetFileName(ByVal FileName As String) As String
        Try
            ' In VB, Nothing compares equal to an empty string, so a Nothing argument also returns
            ' here.
            If FileName = "" Then Return ""
            ' Order matters: a path containing both cvdata and vacanc maps at cvdata, even if
            ' vacanc appears earlier in the path.
            Dim i As Integer = FileName.ToLower.IndexOf("cvdata")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
            i = FileName.ToLower.IndexOf("cvsum")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
            i = FileName.ToLower.IndexOf("candidates")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
            i = FileName.ToLower.IndexOf("templ")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
            i = FileName.ToLower.IndexOf("delet")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
            i = FileName.ToLower.IndexOf("vacanc")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)

            i = FileName.ToLower.IndexOf("customd")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)

            i = FileName.ToLower.IndexOf("callcen")
            If i >= 0 Then Return RRData.RSFolder & FileName.Substring(i)
        Catch
        End Try
        ' Reached when no marker matches, or when anything above throws.
        Return ""
    End Function

    ''' <summary>
    ''' Inserts one Attachments row recording a sync request, with a new random key, the given
    ''' values and the current time to the minute. If connection is Nothing it opens and closes its
    ''' own; otherwise it uses the caller's connection and leaves it open. Failures are logged with
    ''' the SQL text and not rethrown.
    ''' </summary>
    Friend Sub CreateSyncAttachment(ByVal attachtype As Integer, ByVal Id As String, ByVal Ref As String, ByVal Folder As String, ByVal Filename As String, ByVal text As String, ByVal connection As SqlClient.SqlConnection)
        Dim db As SqlClient.SqlConnection = Nothing
        Dim sSQL As New StringBuilder()
        Try
            If connection Is Nothing Then
                db = New SqlClient.SqlConnection(RRdata.ConnectString)
                db.Open()
            Else
                db = connection
            End If
            ' No column list is given, so the values must follow the Attachments column order
            ' exactly.
            sSQL.Append("Insert Into Attachments Values(")
            sSQL.Append("@AttachmentId,")  'Attachments Id
            sSQL.Append("@Id,10,") 'Description (candidate/vacancy etc Id), AttachType=generic attachment
            ' attachtype is an Integer inlined as text, while the string values go through
            ' parameters.
            sSQL.Append(attachtype.ToString & ",")
            sSQL.Append("@Ref," &
            "@Folder," &
            "@Filename," &
            "@Text,'")
            ' Seconds are fixed at 00, so the stored time is truncated to the minute. The yyy
            ' pattern prints the year with at least three digits.
            sSQL.Append(DateTime.Now.ToString("yyy-MM-ddTHH:mm:00") & "')")
            Dim cmd As New SqlClient.SqlCommand(sSQL.ToString, db)
            cmd.Parameters.AddWithValue("@AttachmentId", GetStringKey())
            ' If() replaces Nothing with an empty string, because a parameter whose value is
            ' Nothing is treated as not supplied.
            cmd.Parameters.AddWithValue("@Id", If(Id, ""))
            cmd.Parameters.AddWithValue("@Ref", If(Ref, ""))
            cmd.Parameters.AddWithValue("@Folder", If(Folder, ""))
            cmd.Parameters.AddWithValue("@Filename", If(Filename, ""))
            cmd.Parameters.AddWithValue("@Text", If(text, ""))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CreateSyncAttachment " & ex.ToString & " " & sSQL.ToString)
        Finally
            ' Only a connection opened here is closed; a caller-supplied one is left open for the
            ' caller.
            If connection Is Nothing Then
                db.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a key as a six-digit random number, a dash, a four-digit random number, a dash, then
    ''' the years since 2000 followed by the day of year. For example, 483920 and 5712 with year
    ''' offset 9 and day 45 give 483920-5712-945. The suffix is not padded, so offset 1 with day 12
    ''' and offset 11 with day 2 both end in 112.
    ''' </summary>
    Function GetStringKey() As String
        Try
            Return RRdata.RandomNo.Next(100000, 999999).ToString & "-" & RRdata.RandomNo.Next(1000, 9999).ToString & "-" & (DateTime.Now.Year - 2000).ToString & DateTime.Now.DayOfYear.ToString
        Catch ex As Exception
            ' The fallback key is the current time as an OLE Automation date number in text form.
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
