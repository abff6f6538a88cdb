Imports System.Messaging
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Inter-site sync on one machine: the ST8 row's queue is the one the ST7 row reads, so what MSQOut sends comes back
''' through MSQIn. The queues are made as Timer3 makes them, once; the Services rows are then removed.
''' </summary>
<Collection("service")>
Public Class SyncTests
    Implements IDisposable

    ''' <summary>
    ''' Queue name written into both the ST7 and ST8 rows' ConnectionString, so the queue MSQOut
    ''' sends to is the one MSQIn reads; Arrive sends straight to it too.
    ''' </summary>
    Friend Const Queue As String = "gx11q"
    ''' <summary>
    ''' Shared because xUnit builds a new instance of the class for each test, so the setup in New
    ''' runs only while this is still Nothing, that is, once.
    ''' </summary>
    Private Shared output As MSQOut

    Public Sub New()
        ' The three Services rows are inserted and MenusUpdated called before MSQIn and MSQOut are
        ' constructed, then the rows are deleted and MenusUpdated called again.
        If output Is Nothing Then
            Db.Exec("INSERT INTO Services (ServiceId, ServiceType, SiteCode, ServiceProvider, ConnectionString, Description) VALUES ('gx11-st7', 7, 'gx11', '127.0.0.1', @p0, 'sync@example.com')", Queue)
            Db.Exec("INSERT INTO Services (ServiceId, ServiceType, SiteCode, ServiceProvider, ConnectionString) VALUES ('gx11-st8', 8, 'gx11', '127.0.0.1', @p0)", Queue)
            ' The ST16 row has its own site code and queue, which the first test drains to see
            ' which messages go to every site.
            Db.Exec("INSERT INTO Services (ServiceId, ServiceType, SiteCode, ServiceProvider, ConnectionString) VALUES ('gx11-st16', 16, 'gx11cmd', '127.0.0.1', 'gx11cmd')")
            Call New RSDatasave1().MenusUpdated()
            ' Assigned to RRdata so the service's code uses these instances; output is also kept
            ' so RunOutput can drive its timer handler.
            RRdata.MessageInput = New MSQIn
            output = New MSQOut
            RRdata.MessageOutput = output
            Db.Exec("DELETE FROM Services WHERE ServiceId LIKE 'gx11-%'")
            Call New RSDatasave1().MenusUpdated()
        End If
        ' Set in every test's constructor because Dispose clears the two send flags after each
        ' test.
        RRdata.receiveViaMSMQ = True
        RRdata.sendViaMSMQ = True
        RRdata.sendCommandMSMQ = True
        Directory.CreateDirectory(RRdata.RSFolder & "DBSync\")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Turns sending off for later tests in the service collection; receiveViaMSMQ stays on.
        RRdata.sendViaMSMQ = False
        RRdata.sendCommandMSMQ = False
    End Sub

    Friend Shared Sub RunOutput()
        ' Runs one Timer1 round of MSQOut synchronously by reflection on its private handler, with
        ' null sender and arguments, instead of waiting for the timer.
        GetType(MSQOut).GetMethod("Timer1_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(output, {Nothing, Nothing})
    End Sub

    ''' <summary>Puts a message on the input queue as another site's MSQOut builds it.</summary>
    Friend Shared Sub Arrive(type As MsgType, body As Object, label As String, Optional formatter As IMessageFormatter = Nothing)
        ' AppSpecific carries the message type and Extension carries the sending site's code as
        ' ASCII bytes; the GetAttachment check expects that code back in the Id column.
        Dim m As New Message(body) With {.AppSpecific = type, .Label = label, .Recoverable = True, .Extension = Text.Encoding.ASCII.GetBytes("gx11site")}
        If formatter IsNot Nothing Then m.Formatter = formatter
        ' Direct format name for the local private queue that both Services rows name.
        Call New MessageQueue("FormatName:DIRECT=OS:127.0.0.1\Private$\" & Queue).Send(m)
    End Sub

    <Fact>
    Public Sub SyncRowsGoOutThroughMSQOutAndAreAppliedByMSQIn()
        Dim save As New RSDatasave1
        Dim ds = RRdata.dsDatabase.Clone
        Dim contact = ds.Tables("Contacts").NewRow
        contact("ContactId") = "gx11-c1"
        contact("LastName") = "Sent"
        ds.Tables("Contacts").Rows.Add(contact)
        Assert.True(save.SendData("gx11", ds))
        Dim cv = RRdata.RSFolder & "CVData\gx11-cv.txt"
        Directory.CreateDirectory(RRdata.RSFolder & "CVData")
        File.WriteAllText(cv, "cv of gx11")
        ' Backdated so the later check that the write year is past 2020 shows the file was written
        ' again on receipt.
        File.SetLastWriteTime(cv, New Date(2020, 1, 1))
        Assert.True(save.SendFile("gx11", "C:\RS\CVData\gx11-cv.txt"))
        Db.Exec("INSERT INTO Users (UserId, UserName) VALUES ('gx11-u0', 'gx11 New')")
        ' The user row already has the new name; the company owned by the old name is inserted
        ' only after this call, so its owner can change only when the message comes back through
        ' MSQIn.
        save.ChangeUser("gx11 Old", "gx11 New")
        Db.Exec("INSERT INTO Companies (CompanyId, Owner) VALUES ('gx11-co1', 'gx11 Old')")
        ' Type 39 row whose Ref and Filename hold the two halves of an SQL update; the test
        ' expects the output round to consume it and the update to reach gx11-c1.
        Db.Exec("INSERT INTO Attachments (AttachmentId, Id, Type, AttachmentType, Ref, Folder, Filename, Text) VALUES ('gx11-a39', '', 10, 39, @p0, '', @p1, '')",
                "UPDATE Contacts SET FirstName = 'Applied' ", "WHERE ContactId = 'gx11-c1'")

        ' One synchronous output round; everything after depends on MSQIn working in the
        ' background.
        RunOutput()

        ' The command row, the file row and the user-change row must all be gone after the round.
        Assert.Equal(0, Db.Table("SELECT * FROM Attachments WHERE AttachmentId = 'gx11-a39' OR Ref = @p0 OR Folder = 'gx11 New'", cv).Rows.Count)
        Assert.True(WaitFor(Function() "Applied".Equals(Db.Scalar("SELECT FirstName FROM Contacts WHERE ContactId = 'gx11-c1'")), 20))
        Assert.Equal("Sent", Db.Scalar("SELECT LastName FROM Contacts WHERE ContactId = 'gx11-c1'"))
        Assert.Equal("gx11 New", Db.Scalar("SELECT Owner FROM Companies WHERE CompanyId = 'gx11-co1'"))
        Assert.True(File.GetLastWriteTime(cv).Year > 2020)
        Assert.Equal("cv of gx11", File.ReadAllText(cv))
        ' The ST16 site's queue gets the change of user, which goes to every site, but not what was sent to gx11.
        Dim other As New MessageQueue("FormatName:DIRECT=OS:127.0.0.1\Private$\gx11cmd")
        Dim types As New List(Of Integer)
        Do
            ' Each receive waits at most one second and the first timeout ends the loop, so types
            ' holds the AppSpecific of what had arrived.
            Dim r = other.BeginReceive()
            If Not r.AsyncWaitHandle.WaitOne(1000) Then Exit Do
            types.Add(other.EndReceive(r).AppSpecific)
        Loop
        Assert.Contains(CInt(SyncCommand.ChangeUser), types)
        Assert.DoesNotContain(CInt(SyncCommand.SendSync), types)
        Assert.DoesNotContain(CInt(SyncCommand.SendFile), types)
    End Sub

    <Fact>
    Public Sub EachMessageTypeReachesItsHandler()
        Dim folder = RRdata.RSFolder & "CVData\"
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "gx11-del.txt", "x")
        File.WriteAllText(folder & "gx11-move.txt", "m")
        Db.Exec("INSERT INTO Companies (CompanyId, Owner) VALUES ('gx11-co2', 'gx11 Full'), ('gx11-co3', '')")
        Db.Exec("INSERT INTO Users (UserId, UserName) VALUES ('gx11-u1', 'gx11 Full'), ('gx11-u2', 'gx11 Fuller')")
        Call New RSDatasave1().MenusUpdated()
        ' Clone copies only the structure, so the Dataset message carries just the one new
        ' contact.
        Dim ds = RRdata.dsSubSet.Clone
        Dim contact = ds.Tables("Contacts").NewRow
        contact("ContactId") = "gx11-c4"
        ds.Tables("Contacts").Rows.Add(contact)

        ' Bodies and labels per type: the path for delete; source and destination for move; table
        ' and key for GetAttachment and DeleteItem; old and new user name for FullChangeUser.
        Arrive(MsgType.DeleteAttachment, "C:\RS\CVData\gx11-del.txt", "C:\RS\CVData\gx11-del.txt")
        Arrive(MsgType.MoveAttachment, "C:\RS\CVData\gx11-move.txt", "C:\RS\CVData\Moved\gx11-move.txt")
        Arrive(MsgType.GetAttachment, "Contacts", "gx11-c3")
        Arrive(MsgType.Dataset, ds, "Dataset")
        Arrive(MsgType.DeleteItem, "Companies", "gx11-co3")
        Arrive(MsgType.FullChangeUser, "gx11 Full", "gx11 Fuller")

        ' Waits on the last message sent; the checks below assume the earlier ones have been
        ' handled by then.
        Assert.True(WaitFor(Function() "gx11 Fuller".Equals(Db.Scalar("SELECT Owner FROM Companies WHERE CompanyId = 'gx11-co2'")), 20))
        Assert.False(File.Exists(folder & "gx11-del.txt"))
        Assert.True(File.Exists(folder & "Moved\gx11-move.txt"))
        Assert.Equal("gx11site", Db.Scalar("SELECT Id FROM Attachments WHERE AttachmentType = 38 AND Ref = 'Contacts' AND Folder = 'gx11-c3'"))
        Assert.NotNull(Db.Scalar("SELECT ContactId FROM Contacts WHERE ContactId = 'gx11-c4'"))
        Assert.Null(Db.Scalar("SELECT CompanyId FROM Companies WHERE CompanyId = 'gx11-co3'"))
    End Sub

    <Fact>
    Public Sub DiffgramForMissingContactAsksForTheRecord()
        Dim ds = RRdata.dsDatabase.Clone
        Dim contact = ds.Tables("Contacts").NewRow
        contact("ContactId") = "gx11-c2"
        ds.Tables("Contacts").Rows.Add(contact)
        ' AcceptChanges before the edit makes the row Modified, so the dataset carries an update
        ' for a contact the database lacks.
        ds.AcceptChanges()
        contact("LastName") = "Changed"

        Arrive(MsgType.DBUpdate, ds, "gx11server")

        ' The missing contact is answered with a type 37 Attachments row keyed by the label, table
        ' and contact id, and the row itself is not inserted.
        Assert.True(WaitFor(Function() Db.Table("SELECT * FROM Attachments WHERE AttachmentType = 37 AND Id = 'gx11server' AND Ref = 'Contacts' AND Folder = 'gx11-c2'").Rows.Count = 1, 20))
        Assert.Null(Db.Scalar("SELECT ContactId FROM Contacts WHERE ContactId = 'gx11-c2'"))
    End Sub
End Class
