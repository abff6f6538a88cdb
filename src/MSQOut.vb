' Polls a database table of pending outbound work on a timer and turns each row into one or more
' message-queue messages. The rows are deleted once their handler reports completion. The
' constructor builds the queue list from service rows and starts the timer. Each Elapsed tick
' claims a shared sync flag, stops the timer, loads matching Attachments rows and dispatches each
' by AttachmentType to a handler. It then deletes the finished rows, rereads the interval and
' restarts the timer. RRdata.outputQ(i) and siteNames(i) are filled in the same loop, so they stay
' aligned by index. CheckQueueLength separately samples a performance counter and raises an alert
' once the queue length reaches a threshold.
Imports System.Messaging
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading

Public Class MSQOut
    ''' <summary>
    ''' Used to turn the machine name into the Extension bytes of diffgram, file and dataset
    ''' messages. Characters outside ASCII become '?'.
    ''' </summary>
    Dim AE As New System.Text.ASCIIEncoding()
    WithEvents Timer1 As System.Timers.Timer
    ''' <summary>
    ''' Holds the ConnectionString of the last service row read in the constructor. CheckQueueLength
    ''' builds its counter instance from it, so with several rows only the last queue name is
    ''' sampled.
    ''' </summary>
    Dim outputQueue As String
    ''' <summary>
    ''' Entry i is the trimmed, lower-cased SiteCode for outputQ(i). DiffgramMessage and SendFile
    ''' compare it with the lower-cased row Text.
    ''' </summary>
    Dim siteNames As New ArrayList
    ''' <summary>
    ''' Upper bound for every send loop (0 to queueCount - 1). It stays 0 when no service rows exist
    ''' or setup fails before it is assigned.
    ''' </summary>
    Dim queueCount As Integer
    ''' <summary>
    ''' These per-tick counters are reset at the start of each Elapsed run and incremented once per
    ''' message actually sent.
    ''' </summary>
    Dim diffgramCount As Integer = 0
    Dim filesSent As Integer = 0
    Dim datasetsSent As Integer = 0
    Public Event MessagingOutputError()

    ''' <summary>
    ''' Each Services row with ServiceType 8 or 16 becomes one output queue. With no such rows the
    ''' constructor exits before Timer1 is created, so no tick ever runs.
    ''' </summary>
    Public Sub New()
        Dim MsgDR As DataRow
        Dim IntervalMinutes As Integer

        Try
            Dim MsgDRs() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 8 OR ServiceType = 16")
            If MsgDRs.Length = 0 Then Exit Sub
            Dim i As Integer = 0
            For Each MsgDR In MsgDRs
                outputQueue = MsgDR("ConnectionString").ToString.Trim
                ' RRdata.outputQ must have a slot for every selected row, starting at index 0.
                RRdata.outputQ(i) = New MessageQueue
                ' A provider starting with "tcp" is used as given, e.g. "TCP:server1" with queue
                ' "out1" gives "FormatName:DIRECT=TCP:server1\Private$\out1". Any other provider
                ' is lower-cased and prefixed with OS:, e.g. "Server1" gives
                ' "FormatName:DIRECT=OS:server1\Private$\out1".
                If MsgDR("ServiceProvider").ToString.ToLower.StartsWith("tcp") Then
                    RRdata.outputQ(i).Path = "FormatName:" _
                            & "DIRECT=" & MsgDR("ServiceProvider").ToString.Trim _
                            & "\Private$\" & outputQueue
                Else
                    RRdata.outputQ(i).Path = "FormatName:" _
                        & "DIRECT=OS:" & MsgDR("ServiceProvider").ToString.Trim.ToLower _
                        & "\Private$\" & outputQueue
                End If
                siteNames.Add(MsgDR("SiteCode").ToString.Trim.ToLower)
                i += 1
            Next

            queueCount = i
            Me.Timer1 = New System.Timers.Timer
            ' Cleared before the timer starts, so the first tick can claim it.
            RRdata.syncPoint = 0
            IntervalMinutes = MSGInterval()
            ' Converts minutes to milliseconds, e.g. 5 minutes gives 300000. The interval is set
            ' before Enabled so the first tick uses it.
            Me.Timer1.Interval = IntervalMinutes * 60 * 1000
            Me.Timer1.Enabled = True
            RRdata.EventLog1.WriteEntry("Message Queueing Output Process Started. " & queueCount.ToString & " Queues set up")
            RRdata.EventLog1.WriteEntry("MSQ Output Interval = " & IntervalMinutes.ToString & " minutes")

        Catch ex As Exception
            ' The failure is only logged. The object still exists, possibly with some queues set
            ' up and no running timer.
            RRdata.EventLog1.WriteEntry("Message Queueing Setup error " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads IntValue1 from Settings row 37. Any non-zero value wins; 0 or a missing row falls back
    ''' to RRdata.msqTimerInterval, because CType of a Nothing scalar gives 0. Connection or
    ''' conversion errors propagate to the caller.
    ''' </summary>
    Private Function MSGInterval() As Integer
        Dim intervalMinutes As Integer
        Dim settingsInterval As Integer
        Using myConnection As New SqlConnection(RRdata.ConnectString)
            myConnection.Open()

            Dim SQLcommand2 As New SqlCommand("", myConnection)
            SQLcommand2.CommandText = "SELECT IntValue1 FROM Settings WHERE Id = 37"
            settingsInterval = CType(SQLcommand2.ExecuteScalar, Integer)
            myConnection.Close()
            SQLcommand2.Dispose()
        End Using

        If settingsInterval <> 0 Then
            intervalMinutes = settingsInterval
        Else
            intervalMinutes = RRdata.msqTimerInterval
        End If
        Return intervalMinutes

    End Function
    ''' <summary>
    ''' System.Timers ticks run on pool threads and can overlap. CompareExchange sets syncPoint to 1
    ''' only if it was 0; a tick that finds 1 leaves at once. Exit Sub inside the Try still runs the
    ''' Finally, so the timer is always restarted with a freshly read interval.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Dim attachDR As DataRow, blnDone As Boolean
        ' Clone copies only the schema, so Fill loads the rows into the same column layout that
        ' dsSubSet uses.
        Dim dTableCopy As DataTable = RRdata.dsSubSet.Tables("Attachments").Clone
        Dim msgAttachments As ArrayList ' List of attachments whose messages have been sent
        Dim removeMessage As String
        diffgramCount = 0
        filesSent = 0
        datasetsSent = 0

        Try
            If Interlocked.CompareExchange(RRdata.syncPoint, 1, 0) = 1 Then
                Exit Sub
            End If
            ' Stopping the timer prevents further ticks while rows are processed. The Finally
            ' block restarts it.
            Timer1.Stop()

            ' First fetch any attachment records for output
            Using mycon As New SqlConnection(RRdata.ConnectString)
                mycon.Open()
                ' Types 32 to 39, 46 and 47 are the output work types. SELECT * keeps the table's
                ' column order, which matters because column 0 is later used as the row id.
                Dim comm As New SqlDataAdapter("Select * FROM Attachments Where (AttachmentType > 31 AND AttachmentType < 40) OR AttachmentType = 46 OR AttachmentType = 47", mycon)
                comm.Fill(dTableCopy)
                mycon.Close()
            End Using

            ' Nothing is pending, so the flag is released here; the Finally block still reloads
            ' the interval and restarts the timer.
            If dTableCopy.Rows.Count = 0 Then
                RRdata.syncPoint = 0
                Exit Sub
            End If

            msgAttachments = New ArrayList

            ' For each incomplete output message in the DB table...
            For Each attachDR In dTableCopy.Rows
                ' AttachmentType is compared with the MsgType values, and each case returns
                ' whether the row may be removed.
                Select Case attachDR("AttachmentType")
                    Case MsgType.DBUpdate ' Diff gram
                        blnDone = DiffgramMessage(attachDR)
                    Case MsgType.Attachment ' Send File
                        blnDone = SendFile(attachDR)
                    Case MsgType.DeleteAttachment ' Delete File
                        blnDone = DeleteFileMessage(attachDR)
                    Case MsgType.MoveAttachment ' Move File
                        blnDone = MoveFileMessage(attachDR)
                    Case MsgType.ChangeUser ' Change User Name for Folder
                        blnDone = ChangeUserMessage(attachDR)
                    Case MsgType.GetAttachment ' Request Dataset From Client
                        blnDone = DatasetReqMessage(attachDR)
                    Case MsgType.Dataset ' Send Dataset to Client
                        blnDone = SendDatasetMessage(attachDR)
                    Case MsgType.DBCommands ' Send Sql Command
                        blnDone = SQLCommandMessage(attachDR)
                    Case MsgType.DeleteItem ' Delete Item
                        blnDone = DeleteItemMessage(attachDR)
                    Case MsgType.FullChangeUser ' Change User Name for whole database
                        blnDone = FullChangeUserMessage(attachDR)
                End Select
                ' Column 0 is taken as the AttachmentId. A row is deleted whenever its handler
                ' returns True. Handlers return False when a queue send fails, SendFile also for a
                ' missing or unreadable file, and SendDatasetMessage on any exception, so those rows
                ' stay for the next cycle.
                If blnDone Then msgAttachments.Add(attachDR(0))

            Next

            ' Each completed id is deleted with the same parameterised command; Parameters is
            ' cleared so only one @AttachmentId is bound per run. The For Each variable converts
            ' each id to String.
            If msgAttachments.Count > 0 Then
                Using mycon As New SqlConnection(RRdata.ConnectString)
                    Dim comm As New SqlCommand("", mycon)
                    mycon.Open()
                    For Each removeMessage In msgAttachments
                        comm.CommandText = "Delete From Attachments Where AttachmentId = @AttachmentId"
                        comm.Parameters.Clear()
                        comm.Parameters.AddWithValue("@AttachmentId", removeMessage)
                        comm.ExecuteNonQuery()
                    Next
                    mycon.Close()
                End Using
            End If

            ' On the normal path, syncPoint is released only after the completed rows have been deleted.
            RRdata.syncPoint = 0

        Catch ex As Exception
            ' Releases the flag on any failure. Rows already sent but not yet deleted stay in the
            ' table and are handled again on the next tick.
            RRdata.EventLog1.WriteEntry(ex.ToString)
            RRdata.syncPoint = 0
        Finally
            ' Rereading each cycle lets a change to Settings row 37 apply without a restart. If
            ' the read fails it is logged and the previous interval stays.
            Try
                Timer1.Interval = MSGInterval() * 60 * 1000
            Catch ex2 As Exception
                RRdata.EventLog1.WriteEntry(ex2.ToString)
            End Try
            Timer1.Start()
        End Try

    End Sub

    ''' <summary>
    ''' A missing diffgram file returns True, so the row is removed with nothing sent. The file is
    ''' read as a diffgram into a clone of the dsDatabase schema, then sent through the default XML
    ''' formatter.
    ''' </summary>
    Private Function DiffgramMessage(ByRef dr As DataRow) As Boolean
        '  Load dataset and send to each Output Queue 
        Dim oMessage As Message
        Dim ds As DataSet
        Dim i As Integer
        Dim destination As String
        Try
            If Not File.Exists(dr("Ref").ToString) Then Return True

            ds = RRdata.dsDatabase.Clone
            ds.ReadXml(dr("Ref").ToString, XmlReadMode.DiffGram)

            ' An empty Text sends to every queue; otherwise only queues whose site code equals it.
            ' E.g. Text " Site2 " becomes "site2", which matches siteNames(1) = "site2", so only
            ' outputQ(1) receives it.
            destination = dr("Text").ToString.Trim.ToLower
            For i = 0 To queueCount - 1
                If String.IsNullOrEmpty(destination) Or destination = siteNames(i).ToString Then
                    oMessage = New Message(ds)
                    ' Recoverable messages are stored on disk by MSMQ and survive a restart.
                    ' AppSpecific carries the message type for the receiver, and Label and
                    ' Extension carry the sending machine's name.
                    oMessage.Recoverable = True
                    oMessage.AppSpecific = MsgType.DBUpdate
                    oMessage.Label = My.Computer.Name
                    oMessage.Extension = AE.GetBytes(My.Computer.Name)
                    RRdata.outputQ(i).Send(oMessage)
                    oMessage.Dispose()
                    diffgramCount += 1
                End If
            Next
            ds.Dispose()
            ' The file is deleted only after every send succeeded. A failed send skips this delete
            ' and keeps the row. Any other exception also skips it, but the row is reported as done.
            File.Delete(dr("Ref").ToString)

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
            Return True
        End Try
        Return True
    End Function
    ''' <summary>
    ''' ToByteArray returns Nothing for an unresolvable, missing or unreadable file, and that
    ''' returns False so the row is retried. The same site routing as DiffgramMessage applies. The
    ''' label is the raw Ref, not the resolved path.
    ''' </summary>
    Private Function SendFile(ByRef dr As DataRow) As Boolean
        ' Send the file contents of the given path to each Output Queue
        Dim oMessage As Message
        Dim filecontents As Byte()
        Dim i As Integer
        Dim destination As String

        Try

            filecontents = ToByteArray(dr("Ref").ToString)
            If filecontents Is Nothing Then Return False
            ' Files over 4,000,000 bytes stay under MSMQ's 4 MB message limit only by being
            ' skipped. They are logged and True is returned, so the row is removed unsent.
            If filecontents.Length > 4000000 Then
                RRdata.EventLog1.WriteEntry("File not sent - size exceeds 4M " & dr("Ref").ToString)
                Return True
            End If
            destination = dr("Text").ToString.Trim.ToLower
            For i = 0 To queueCount - 1
                If String.IsNullOrEmpty(destination) Or destination = siteNames(i).ToString Then
                    oMessage = New Message(filecontents)

                    oMessage.Formatter = New BinaryMessageFormatter()
                    oMessage.Recoverable = True
                    oMessage.AppSpecific = MsgType.Attachment
                    oMessage.Label = dr("Ref").ToString
                    oMessage.Extension = AE.GetBytes(My.Computer.Name)
                    RRdata.outputQ(i).Send(oMessage)
                    oMessage.Dispose()
                    filesSent += 1
                End If
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString & " " & dr("Ref").ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
            Return True
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The message goes to every queue, whatever the row's Text. Only a queue failure returns
    ''' False; any other exception is logged and falls through to True. The other plain command
    ''' handlers below follow the same pattern.
    ''' </summary>
    Private Function DeleteFileMessage(ByRef dr As DataRow) As Boolean
        '  Send a message to cause the file to be deleted
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.DeleteAttachment  ' Delete file message
                oMessage.Label = dr("Ref").ToString
                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The body is Ref and the label is Filename.
    ''' </summary>
    Private Function MoveFileMessage(ByRef dr As DataRow) As Boolean
        '  Send a message to cause the file to be moved to a named subfolder
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.MoveAttachment  ' Move file message
                oMessage.Label = dr("Filename").ToString
                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The body is Ref and the label is Folder. This differs from ChangeUserMessage only in its
    ''' AppSpecific type.
    ''' </summary>
    Private Function FullChangeUserMessage(ByRef dr As DataRow) As Boolean
        '  Send a message to cause a user name to be changed
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.FullChangeUser  ' Change Full User Name
                oMessage.Label = dr("Folder").ToString
                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The body is Ref and the label is Folder, sent to every queue.
    ''' </summary>
    Private Function ChangeUserMessage(ByRef dr As DataRow) As Boolean
        '  Send a message to cause a user name to be changed
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.ChangeUser  ' Change User Name
                oMessage.Label = dr("Folder").ToString
                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Targets queues by a case-insensitive substring test of the row's Id against the queue path.
    ''' E.g. Id "Out2" matches "...\Private$\out2", and Id "out" would match every path containing
    ''' it. When no path matches, nothing is sent and True is returned.
    ''' </summary>
    Private Function DatasetReqMessage(ByRef dr As DataRow) As Boolean
        '  Send Request for Dataset from Client
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                If RRdata.outputQ(i).Path.ToLower.Contains(dr("Id").ToString.ToLower) Then
                    oMessage = New Message(dr("Ref").ToString)
                    oMessage.Recoverable = True
                    oMessage.AppSpecific = MsgType.GetAttachment
                    oMessage.Label = dr("Folder").ToString
                    oMessage.Extension = AE.GetBytes(My.Computer.Name)
                    RRdata.outputQ(i).Send(oMessage)
                    oMessage.Dispose()
                End If
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds a dataset for the subset named in Ref ("Contacts", "Companies" or "Vacancies") for
    ''' the row's Folder. Any other name leaves ds Nothing, so ds.Tables throws. The general catch
    ''' returns False here, unlike the other handlers, so the row is kept.
    ''' </summary>
    Private Function SendDatasetMessage(ByRef dr As DataRow) As Boolean
        Dim oMessage As Message
        Dim i As Integer
        Try
            Dim SubsetName As String = dr("Ref").ToString
            Dim Folder As String = dr("Folder").ToString
            Dim RSFunctions As New RSFunctions1
            Dim ds As DataSet = Nothing

            Select Case SubsetName
                Case "Contacts"
                    ds = RSFunctions.GetContactSet(Folder)
                Case "Companies"
                    ds = RSFunctions.GetCompanySet(Folder, " ")
                Case "Vacancies"
                    ds = RSFunctions.GetVacancySet(Folder)
            End Select
            ' Send attachments first so that their ref is in folder for processing by client
            Dim dr1, dr2 As DataRow
            Dim Fname As String
            Dim dtattachments As DataTable = RRdata.dsSubSet.Tables("Attachments").Clone
            ' Expects the returned dataset to contain an Attachments table.
            For Each dr1 In ds.Tables("Attachments").Rows
                Select Case CInt(dr1("AttachmentType"))
                    ' These attachment types reference files. Each one that exists after path
                    ' resolution is copied into a type-33 row carrying the original id, the
                    ' resolved path and this row's Id. The other listed types are recognised but
                    ' not sent.
                    Case 2, 4, 12, 14, 16, 19, 21, 22
                        Fname = GetFileName(dr1("Ref").ToString)
                        If File.Exists(Fname) Then
                            dr2 = dtattachments.NewRow()
                            dr2(0) = dr1(0)
                            dr2("Ref") = Fname
                            dr2("AttachmentType") = 33
                            dr2("Id") = dr("Id")
                            dtattachments.Rows.Add(dr2)
                        End If
                    Case 13
                        ' Warning Letter
                    Case 15
                        ' Add source from Scan
                    Case 17
                        ' Add source from Call Mngr
                    Case 18
                        ' Add source from Interview
                    Case 20
                        ' Email 
                End Select
            Next
            ' SendFile results are ignored, so a failed attachment send does not stop the dataset
            ' from being sent.
            For Each dr2 In dtattachments.Rows
                SendFile(dr2)
            Next
            dtattachments.Dispose()
            ' Uses the same Id-in-path matching as DatasetReqMessage, and counts one dataset per
            ' queue sent.
            For i = 0 To queueCount - 1
                If RRdata.outputQ(i).Path.ToLower.Contains(dr("Id").ToString.ToLower) Then
                    oMessage = New Message(ds)
                    oMessage.Recoverable = True
                    oMessage.AppSpecific = MsgType.Dataset
                    oMessage.Label = "Dataset"
                    oMessage.Extension = AE.GetBytes(My.Computer.Name)
                    RRdata.outputQ(i).Send(oMessage)
                    oMessage.Dispose()
                    datasetsSent += 1
                End If
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The body joins Ref and Filename with nothing between them, and it is sent to every queue.
    ''' </summary>
    Private Function SQLCommandMessage(ByRef dr As DataRow) As Boolean
        '  Send SQL Command to Client to be executed
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString & dr("Filename").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.DBCommands
                oMessage.Label = "SQL Command"

                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The body is Ref and the label is the row's Id, sent to every queue.
    ''' </summary>
    Private Function DeleteItemMessage(ByRef dr As DataRow) As Boolean
        '  Send message to Client to delete an item (contact/vacancy/company)
        Dim oMessage As Message
        Dim i As Integer
        Try

            For i = 0 To queueCount - 1
                oMessage = New Message(dr("Ref").ToString)
                oMessage.Recoverable = True
                oMessage.AppSpecific = MsgType.DeleteItem  ' Delete item message
                oMessage.Label = dr("Id").ToString
                RRdata.outputQ(i).Send(oMessage)
                oMessage.Dispose()
            Next

        Catch msex As MessageQueueException
            RRdata.EventLog1.WriteEntry(msex.ToString)
            Return False

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry(ex.ToString)
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Reads the whole file at the path resolved by GetFileName. An empty or missing resolved path,
    ''' or any read error, returns Nothing, which SendFile treats as retry later.
    ''' </summary>
    Public Function ToByteArray(ByVal FileName As String) As Byte()

        Dim bytes As Byte()
        Try
            Dim Fname As String
            Fname = GetFileName(FileName)
            If Not File.Exists(Fname) Then Return Nothing

            Dim strm As New FileStream(Fname, FileMode.Open, FileAccess.Read)
            Dim reader As New BinaryReader(strm)
            ' CInt throws for lengths beyond Integer range, and the catch then returns Nothing.
            bytes = reader.ReadBytes(CInt(strm.Length))
            reader.Close()
            strm.Close()
            Return bytes

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Rebases a stored Ref onto RRdata.RSFolder, starting at the first keyword found in a fixed
    ''' check order. E.g. "X:\Candidates\CVData\b.doc" matches "cvdata" before "candidates" and
    ''' gives RSFolder &amp; "CVData\b.doc". A Ref with no keyword returns "".
    ''' </summary>
    Private Function GetFileName(ByVal FileName As String) As String
        '  Converts Attachments Ref to an actual directory path
        Dim idx As Integer
        Try
            If FileName = "" Then Return ""
            ' The match is a lower-case substring search, so "templ" also matches "Templates" and
            ' "delet" matches "Deleted".
            idx = FileName.ToLower.IndexOf("cvdata")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("cvsum")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("candidates")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("templ")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("delet")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("vacanc")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("customd")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
            idx = FileName.ToLower.IndexOf("callcen")
            If idx >= 0 Then Return RRdata.RSFolder & FileName.Substring(idx)
        Catch
        End Try
        Return ""

    End Function

    ''' <summary>
    ''' Samples the MSMQ "Messages in Queue" counter for a private queue named outputQueue on the
    ''' local machine, even when the output queues are remote. An instance that does not exist
    ''' throws, and the error is logged.
    ''' </summary>
    Public Sub CheckQueueLength()
        Dim msgPropertyFilter As New System.Messaging.MessagePropertyFilter
        Dim counter As New System.Diagnostics.PerformanceCounter
        Dim sample1 As CounterSample
        Dim queueLength As Integer

        Try
            counter.CategoryName = "MSMQ Queue"
            counter.CounterName = "Messages in Queue"
            counter.InstanceName = String.Format("{0}\private$\{1}", Environment.MachineName, outputQueue)
            counter.MachineName = Environment.MachineName

            sample1 = counter.NextSample()
            System.Threading.Thread.Sleep(100)

            ' Calculate combines two samples taken 100 ms apart into the queue length.
            queueLength = CType(CounterSample.Calculate(sample1, counter.NextSample()), Integer)
            ' Once the threshold is reached, the event log is always written. Mail is sent only
            ' when an AlertMailer is configured.
            If queueLength >= RRdata.QueueLengthAlert Then ' There are Queued output messages
                If RRdata.AlertMailer IsNot Nothing Then RRdata.AlertMailer.SendMail("Messaging output queue length is " &
                                           queueLength.ToString)
                RRdata.EventLog1.WriteEntry("MSQ: Warning - Output queue length is " & queueLength.ToString)
            End If
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CheckQueueLength error: " & ex.ToString)
        Finally
            counter.Dispose()
        End Try

    End Sub
End Class
