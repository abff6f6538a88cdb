' Stands in for MSMQ's System.Messaging (messages kept as files in a folder per queue): each queue is a
' folder under appSettings "MessageQueueRoot" (default <temp>\msmq), named by the queue name, whatever the host.
Imports System.Collections.Generic
Imports System.Configuration
Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading.Tasks
Imports System.Xml
Imports System.Xml.Serialization

Namespace Global.System.Messaging

    Public Class MessageQueueException
        Inherits Exception
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Interface IMessageFormatter
        Function Read(message As Message) As Object
        Sub Write(message As Message, obj As Object)
    End Interface

    ''' <summary>DataSets are written as their schema plus a diffgram (row states kept); other bodies with
    ''' XmlSerializer (a String becomes &lt;string&gt;...&lt;/string&gt;). Reading picks the first target type that fits.</summary>
    Public Class XmlMessageFormatter
        Implements IMessageFormatter
        Private ReadOnly _targetTypes As Type()

        Public Sub New()
            Me.New(New Type() {})
        End Sub
        Public Sub New(targetTypes As Type())
            _targetTypes = If(targetTypes, New Type() {})
        End Sub

        Public Sub Write(message As Message, obj As Object) Implements IMessageFormatter.Write
            If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
            Dim ms As New MemoryStream()
            Using xw = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False), .CloseOutput = False})
                Dim ds = TryCast(obj, DataSet)
                If ds IsNot Nothing Then
                    xw.WriteStartElement("DataSet")
                    ds.WriteXmlSchema(xw)
                    ds.WriteXml(xw, XmlWriteMode.DiffGram)
                    xw.WriteEndElement()
                Else
                    Call New XmlSerializer(obj.GetType()).Serialize(xw, obj)
                End If
            End Using
            ms.Position = 0
            message.BodyStream = ms
        End Sub

        Public Function Read(message As Message) As Object Implements IMessageFormatter.Read
            Dim bytes = message.BodyBytes()
            For Each t In _targetTypes
                Using xr = XmlReader.Create(New MemoryStream(bytes))
                    xr.MoveToContent()
                    If GetType(DataSet).IsAssignableFrom(t) Then
                        If xr.LocalName <> "DataSet" Then Continue For
                        Dim doc As New XmlDocument()
                        doc.Load(xr)
                        Dim ds = CType(Activator.CreateInstance(t), DataSet)
                        For Each node As XmlNode In doc.DocumentElement.ChildNodes
                            If node.LocalName = "schema" Then ds.ReadXmlSchema(New XmlNodeReader(node))
                            If node.LocalName = "diffgram" Then ds.ReadXml(New XmlNodeReader(node), XmlReadMode.DiffGram)
                        Next
                        Return ds
                    End If
                    Dim ser As New XmlSerializer(t)
                    If ser.CanDeserialize(xr) Then Return ser.Deserialize(xr)
                End Using
            Next
            Throw New InvalidOperationException("Cannot deserialize the message body: no target type of the XmlMessageFormatter matches it.")
        End Function
    End Class

    Public Class BinaryMessageFormatter
        Implements IMessageFormatter
        Public Sub Write(message As Message, obj As Object) Implements IMessageFormatter.Write
            Dim ms As New MemoryStream()
            Call New BinaryFormatter().Serialize(ms, obj)
            ms.Position = 0
            message.BodyStream = ms
        End Sub
        Public Function Read(message As Message) As Object Implements IMessageFormatter.Read
            Return New BinaryFormatter().Deserialize(New MemoryStream(message.BodyBytes()))
        End Function
    End Class

    ''' <summary>Which properties a receive fills in; the others keep their defaults.</summary>
    Public Class MessagePropertyFilter
        Public Property Body As Boolean = True
        Public Property Label As Boolean = True
        Public Property AppSpecific As Boolean = True
        Public Property Extension As Boolean = True
        Public Sub ClearAll()
            Body = False : Label = False : AppSpecific = False : Extension = False
        End Sub
    End Class

    Public Class Message
        Implements IDisposable
        Private _body As Object
        Private _formatter As IMessageFormatter
        Friend FilePath As String ' set on a received message: its file, deleted by EndReceive

        Public Sub New()
        End Sub
        Public Sub New(body As Object)
            _body = body
        End Sub

        Public Property Label As String = ""
        Public Property AppSpecific As Integer
        Public Property Extension As Byte() = New Byte() {}
        Public Property Recoverable As Boolean
        Public Property BodyStream As Stream

        ''' <summary>On a received message, changing the formatter makes Body be read again with it.</summary>
        Public Property Formatter As IMessageFormatter
            Get
                Return _formatter
            End Get
            Set(value As IMessageFormatter)
                _formatter = value
                If FilePath IsNot Nothing Then _body = Nothing
            End Set
        End Property

        Public Property Body As Object
            Get
                If _body Is Nothing AndAlso BodyStream IsNot Nothing Then
                    If _formatter Is Nothing Then Throw New InvalidOperationException("No formatter to read the message body.")
                    _body = _formatter.Read(Me)
                End If
                Return _body
            End Get
            Set(value As Object)
                _body = value
            End Set
        End Property

        Friend Function BodyBytes() As Byte()
            Dim ms As New MemoryStream()
            BodyStream.Position = 0
            BodyStream.CopyTo(ms)
            Return ms.ToArray()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            BodyStream?.Dispose()
        End Sub
    End Class

    Public Delegate Sub ReceiveCompletedEventHandler(sender As Object, e As ReceiveCompletedEventArgs)

    Public Class ReceiveCompletedEventArgs
        Inherits EventArgs
        Private ReadOnly _queue As MessageQueue
        Private _message As Message
        Friend Sub New(queue As MessageQueue, result As IAsyncResult)
            _queue = queue
            AsyncResult = result
        End Sub
        Public ReadOnly Property AsyncResult As IAsyncResult
        ''' <summary>The received message (calls EndReceive on the first use).</summary>
        Public ReadOnly Property Message As Message
            Get
                If _message Is Nothing Then _message = _queue.EndReceive(AsyncResult)
                Return _message
            End Get
        End Property
    End Class

    Public Class MessageQueue
        Private Const PollMilliseconds As Integer = 200
        Private Shared ReadOnly SendLock As New Object()
        Private Shared ReadOnly Claimed As New HashSet(Of String)(StringComparer.Ordinal) ' files handed to a pending receive

        Public Property Path As String
        Public Property Formatter As IMessageFormatter = New XmlMessageFormatter()
        Public Property MessageReadPropertyFilter As New MessagePropertyFilter()
        Public Event ReceiveCompleted As ReceiveCompletedEventHandler

        Public Sub New()
        End Sub
        Public Sub New(path As String)
            Me.Path = path
        End Sub

        ''' <summary>
        ''' MSMQ does not accept a format name in Exists or Create; here both accept the FormatName
        ''' forms that FolderOf reads.
        ''' </summary>
        Public Shared Function Exists(path As String) As Boolean
            Return Directory.Exists(FolderOf(path))
        End Function

        Public Shared Function Create(path As String) As MessageQueue
            Dim folder = FolderOf(path)
            If Directory.Exists(folder) Then Throw New MessageQueueException("A queue with the same path name already exists: " & path)
            Directory.CreateDirectory(folder)
            Return New MessageQueue(path)
        End Function

        ''' <summary>".\Private$\q", "host\Private$\q", "FormatName:DIRECT=OS:host\Private$\q", "FormatName:DIRECT=TCP:ip\Private$\q":
        ''' every host is this machine, so only the queue name (case-insensitive) picks the folder.</summary>
        Private Shared Function FolderOf(queuePath As String) As String
            Dim p = If(queuePath, "").Trim()
            Dim i = p.IndexOf("\private$\", StringComparison.OrdinalIgnoreCase)
            Dim name = If(i < 0, "", p.Substring(i + "\private$\".Length)).ToLowerInvariant()
            ' Only private queue paths are accepted here; a public queue path such as host\q,
            ' which MSMQ supports, throws.
            If name = "" OrElse name.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then
                Throw New MessageQueueException("The queue path name is not valid: " & queuePath)
            End If
            Dim root = ConfigurationManager.AppSettings("MessageQueueRoot")
            If String.IsNullOrWhiteSpace(root) Then root = IO.Path.Combine(IO.Path.GetTempPath(), "msmq")
            Return IO.Path.Combine(root, name)
        End Function

        ''' <summary>Message files are "&lt;19-digit sequence&gt;.msg"; name order is queue order.</summary>
        Private Shared Function MessageFiles(folder As String) As String()
            Dim files = Directory.GetFiles(folder, "*.msg")
            Array.Sort(files, StringComparer.Ordinal)
            Return files
        End Function

        Public Sub Send(obj As Object)
            Try
                Dim msg = TryCast(obj, Message)
                If msg Is Nothing Then msg = New Message(obj)
                If msg.Formatter Is Nothing Then msg.Formatter = Formatter
                If msg.Body IsNot Nothing Then msg.Formatter.Write(msg, msg.Body)
                Dim folder = FolderOf(Path)
                ' Sending to a missing queue creates its folder, so the send succeeds where MSMQ
                ' throws a MessageQueueException for a local queue that does not exist.
                Directory.CreateDirectory(folder)
                Dim temp = IO.Path.Combine(folder, Guid.NewGuid().ToString("N") & ".tmp")
                Using w As New BinaryWriter(File.Create(temp))
                    w.Write(If(msg.Label, ""))
                    w.Write(msg.AppSpecific)
                    Dim ext = If(msg.Extension, New Byte() {})
                    w.Write(ext.Length) : w.Write(ext)
                    ' Recoverable is stored but changes nothing: every message is a file and
                    ' survives a restart, while MSMQ keeps non-recoverable messages only in
                    ' memory.
                    w.Write(msg.Recoverable)
                    Dim body = If(msg.BodyStream Is Nothing, New Byte() {}, msg.BodyBytes())
                    w.Write(body.Length) : w.Write(body)
                End Using
                SyncLock SendLock
                    Dim files = MessageFiles(folder)
                    Dim seq = If(files.Length = 0, 0L, Long.Parse(IO.Path.GetFileNameWithoutExtension(files(files.Length - 1))))
                    Do
                        seq += 1
                        Try
                            File.Move(temp, IO.Path.Combine(folder, seq.ToString("D19") & ".msg"))
                            Exit Do
                        Catch ex As IOException When File.Exists(temp) AndAlso seq < Long.MaxValue
                            ' taken by another process: try the next number
                        End Try
                    Loop
                End SyncLock
            Catch ex As Exception When Not TypeOf ex Is MessageQueueException
                Throw New MessageQueueException("Send to " & Path & " failed: " & ex.Message, ex)
            End Try
        End Sub

        ''' <summary>Waits (without a thread) for the next message, then raises ReceiveCompleted on a pool thread.</summary>
        Public Function BeginReceive() As IAsyncResult
            Dim folder = FolderOf(Path)
            ' The message is only claimed when the wait ends; its file is deleted by EndReceive,
            ' while MSMQ removes a message as the asynchronous receive takes it, so a message
            ' whose handler never reads e.Message or calls EndReceive stays on disk and stays
            ' claimed in this process.
            Dim t = WaitForMessage(folder)
            t.ContinueWith(Sub(done) OnReceiveCompleted(done), TaskScheduler.Default)
            Return t
        End Function

        Private Sub OnReceiveCompleted(result As IAsyncResult)
            RaiseEvent ReceiveCompleted(Me, New ReceiveCompletedEventArgs(Me, result))
        End Sub

        Private Async Function WaitForMessage(folder As String) As Task(Of Message)
            Do
                ' A new message is noticed only on a later poll, up to PollMilliseconds after it
                ' arrives, while MSMQ completes a pending receive as soon as a message comes.
                Dim msg = TryClaimNext(folder)
                If msg IsNot Nothing Then Return msg
                Await Task.Delay(PollMilliseconds).ConfigureAwait(False)
            Loop
        End Function

        Private Function TryClaimNext(folder As String) As Message
            If Not Directory.Exists(folder) Then Throw New MessageQueueException("The queue does not exist: " & Path)
            SyncLock Claimed
                For Each f In MessageFiles(folder)
                    ' Claimed is static and per process, so another process polling the same
                    ' folder can hand out the same file before EndReceive deletes it, while MSMQ
                    ' gives a message to one receiver only.
                    If Claimed.Contains(f) Then Continue For
                    Dim msg As New Message() With {.Formatter = Formatter, .FilePath = f}
                    Dim filter = MessageReadPropertyFilter
                    Try
                        Using r As New BinaryReader(File.OpenRead(f))
                            Dim label = r.ReadString()
                            Dim appSpecific = r.ReadInt32()
                            Dim ext = r.ReadBytes(r.ReadInt32())
                            msg.Recoverable = r.ReadBoolean()
                            Dim body = r.ReadBytes(r.ReadInt32())
                            If filter.Label Then msg.Label = label
                            If filter.AppSpecific Then msg.AppSpecific = appSpecific
                            If filter.Extension Then msg.Extension = ext
                            If filter.Body Then msg.BodyStream = New MemoryStream(body)
                        End Using
                    Catch ex As FileNotFoundException
                        Continue For ' taken by another process
                    End Try
                    Claimed.Add(f)
                    Return msg
                Next
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>Returns the received message and removes it from the queue (its file is deleted).</summary>
        Public Function EndReceive(asyncResult As IAsyncResult) As Message
            Dim t = TryCast(asyncResult, Task(Of Message))
            If t Is Nothing Then Throw New ArgumentException("The IAsyncResult did not come from BeginReceive.", NameOf(asyncResult))
            Dim msg As Message
            Try
                msg = t.Result
            Catch ex As AggregateException
                Dim inner = ex.GetBaseException()
                If TypeOf inner Is MessageQueueException Then Throw inner
                Throw New MessageQueueException("Receive from " & Path & " failed: " & inner.Message, inner)
            End Try
            SyncLock Claimed
                If File.Exists(msg.FilePath) Then File.Delete(msg.FilePath)
                Claimed.Remove(msg.FilePath)
            End SyncLock
            Return msg
        End Function
    End Class
End Namespace
