Imports System.Threading

''' <summary>
''' File storage under RSFolder, the CV list and database backups.
''' </summary>
<Collection("service")>
Public Class FilesTests
    ''' <summary>
    ''' The shared service fixture; RunTimer2 drives Timer2 through it instead of waiting for the
    ''' timer.
    ''' </summary>
    Private ReadOnly fixture As ServiceFixture

    ''' <summary>
    ''' xUnit passes in the fixture of the "service" collection, so this class shares one service
    ''' instance, and its RRdata state, with the other classes in that collection.
    ''' </summary>
    Public Sub New(fixture As ServiceFixture)
        Me.fixture = fixture
    End Sub

    ' A client's file saved, read back, listed, moved and deleted through RSFiles1.rem.
    <Fact>
    Public Sub ClientFilesAreSavedReadListedAndDeleted()
        Dim files = Remote(Of RSFiles1)()
        ' A fresh Key keeps these files apart from files left in the same RSFolder by other tests
        ' or earlier runs.
        Dim name = Key()
        ' Saved under a client path with a drive and a Client prefix, then read back through a
        ' different drive and prefix: the test expects the stored file to be picked only by the
        ' part from CustomData on.
        Assert.True(files.SaveFile("C:\Client\CustomData\" & name & ".bin", {1, 2, 3}))
        Assert.Equal(New Byte() {1, 2, 3}, files.GetFile("X:\Other\CustomData\" & name & ".bin"))
        ' The folder listing gives bare file names, so the check looks for name & ".bin" and not
        ' for a path.
        Assert.Contains(name & ".bin", files.GetFilesInFolder("CustomData").Cast(Of String))
        ' SaveStringToFile takes the text first and the path second, the reverse of SaveFile.
        Assert.True(files.SaveStringToFile("notes", "C:\RS\NotesText\" & name & ".txt"))
        Assert.Equal("notes", files.GetFileAsString("NotesText\" & name & ".txt"))
        ' A one-table DataSet (table T, column A, one row "v") shows that a saved DataSet comes
        ' back with its table name and values.
        Dim ds As New DataSet
        ds.Tables.Add("T").Columns.Add("A")
        ds.Tables(0).Rows.Add("v")
        Assert.True(files.SaveDataSet("C:\RS\CustomData\" & name & ".xml", ds))
        Assert.Equal("v", files.GetDataSet("CustomData\" & name & ".xml").Tables("T").Rows(0)(0))
        ' A .doc under Templates\Letters is then listed by GetTemplatesList with only the Letters
        ' subfolder name.
        Assert.True(files.SaveStringToFile("letter", "C:\RS\Templates\Letters\" & name & ".doc"))
        Assert.Contains(name & ".doc", files.GetTemplatesList("Letters").Cast(Of String))
        ' MoveFile takes both paths relative to RSFolder; the source must be gone afterwards, and
        ' DeleteFile then accepts a full client path to the moved file.
        Assert.True(files.MoveFile("CustomData\" & name & ".bin", "Deleted\" & name & ".bin"))
        Assert.False(files.FileExists("CustomData\" & name & ".bin"))
        Assert.True(files.DeleteFile("C:\RS\Deleted\" & name & ".bin"))
        Assert.False(files.FileExists("Deleted\" & name & ".bin"))
        Assert.Equal("OK", files.Ping())
    End Sub

    ' GetFileName: the client path from the first known folder name on (in its order) goes under RSFolder.
    <Theory>
    <InlineData("C:\Users\me\RS\LogData\{0}\x.txt", "LogData\{0}\x.txt")>
    <InlineData("D:\Vacancies\LogData\{0}.txt", "LogData\{0}.txt")>
    <InlineData("Registrations\{0}.txt", "Registrations\{0}.txt")>
    Public Sub ClientPathIsMappedFromKnownFolderOn(client As String, server As String)
        ' Each case fills {0} with a fresh key; for the first row,
        ' "C:\Users\me\RS\LogData\gx…\x.txt" must appear as RSFolder & "LogData\gx…\x.txt", with
        ' everything before LogData dropped.
        Dim name = Key()
        Assert.True(New RSFiles1().SaveStringToFile("t", String.Format(client, name)))
        ' The file is checked directly on disk where the service writes it, not through RSFiles1;
        ' the server part is appended straight to RSFolder.
        Assert.True(File.Exists(RRdata.RSFolder & String.Format(server, name)))
    End Sub

    <Fact>
    Public Sub UnknownFolderOrMissingFileGivesNothing()
        Dim files As New RSFiles1
        Dim name = Key()
        ' C:\Temp holds no known folder name, so the save is refused with False.
        Assert.False(files.SaveStringToFile("t", "C:\Temp\" & name & ".txt"))
        ' NotesText is joined to the file name with no backslash after it, so it does not count as
        ' the folder and this save is refused too.
        Assert.False(files.SaveStringToFile("t", "C:\Temp\NotesText" & name & ".txt"))
        Assert.Null(files.GetFile("C:\Temp\" & name & ".txt"))
        ' A missing file inside a known folder gives two space bytes (32, 32) from GetFile rather
        ' than Nothing, while the string and DataSet reads of missing files give Nothing.
        Assert.Equal(New Byte() {32, 32}, files.GetFile("NotesText\" & name & ".txt"))
        Assert.Null(files.GetFileAsString("NotesText\" & name & ".txt"))
        Assert.Null(files.GetDataSet("CustomData\" & name & ".xml"))
    End Sub

    ' With MSMQ sending on, saves and deletes leave Attachments rows (33 file, 34 delete) for MSQOut.
    <Fact>
    Public Sub SavesAndDeletesWriteSyncRowsWhenSending()
        Dim files As New RSFiles1
        ' The full server path of the note; the Attachments rows are matched on it through Ref.
        Dim server = RRdata.RSFolder & "NotesText\" & Key() & ".txt"
        ' sendViaMSMQ is shared service state; the Finally sets it back to False so later tests
        ' write no sync rows.
        RRdata.sendViaMSMQ = True
        Try
            ' Path.GetFileName(server) recovers the key-based file name so the client path points
            ' at the same server file.
            Assert.True(files.SaveStringToFile("t", "C:\RS\NotesText\" & Path.GetFileName(server)))
            Assert.True(files.DeleteFile("NotesText\" & Path.GetFileName(server)))
        Finally
            RRdata.sendViaMSMQ = False
        End Try
        ' Ordering by AttachmentType puts the save row (33) before the delete row (34), which the
        ' next line compares as a sequence.
        Dim rows = Db.Table("Select AttachmentType, Type From Attachments Where Ref = @p0 Order By AttachmentType", server)
        Assert.Equal({33, 34}, rows.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        ' The first row is the save; its Type is expected to be 10.
        Assert.Equal(10, CInt(rows.Rows(0)(1)))
    End Sub

    ' A CV dropped into a candidate's folder while the service runs is listed, and unlisted when deleted.
    <Fact>
    Public Sub CvAddedWhileRunningIsListedUntilDeleted()
        Dim files = Remote(Of RSFiles1)()
        ' Folder events are seen only once the CV watcher exists, so the test polls RRdata.CVWatch
        ' before creating anything, with 60 as the limit passed to WaitFor.
        Assert.True(WaitFor(Function() RRdata.CVWatch IsNot Nothing, 60), "Timer3 did not start the CV watcher")
        ' The key serves as the candidate folder name and as the Folder filter value; it holds
        ' only letters and hex digits, so no quotes need escaping.
        Dim folder = Key()
        Dim cv = RRdata.RSFolder & "CandidatesCVs\" & folder & "\cv.doc"
        Directory.CreateDirectory(Path.GetDirectoryName(cv))
        Thread.Sleep(500) ' the watcher follows a new folder once it has seen it
        File.WriteAllText(cv, "cv")
        ' The watcher works in the background, so the list is polled until the row appears instead
        ' of being read once.
        Assert.True(WaitFor(Function() files.GetCVList("Folder = '" & folder & "'").Rows.Count = 1), "the watcher did not list the CV")
        Dim row = files.GetCVList("Folder = '" & folder & "'").Rows(0)
        Assert.Equal("cv.doc", row("Filename"))
        Assert.True(CBool(row("Assigned")))
        ' The total is read before the delete so it can be compared once the watcher drops the
        ' row: 5 before means 4 after.
        Dim count = files.GetCVsCount()
        File.Delete(cv)
        Assert.True(WaitFor(Function() files.GetCVList("Folder = '" & folder & "'").Rows.Count = 0))
        Assert.Equal(count - 1, files.GetCVsCount())
    End Sub

    ' CVs under CVDatabase are unassigned; moving one to CandidatesCVs re-reads both folders (SetUpCVTable).
    <Fact>
    Public Sub CvMovedToCandidatesIsAssigned()
        Dim files As New RSFiles1
        Assert.True(WaitFor(Function() RRdata.CVWatch IsNot Nothing, 60), "Timer3 did not start the CV watcher")
        ' pool is a subfolder of CVDatabase, and candidate is the CandidatesCVs subfolder the CV
        ' is moved into.
        Dim pool = Key(), candidate = Key()
        Directory.CreateDirectory(RRdata.RSFolder & "CVDatabase\" & pool)
        ' The pause gives the watcher time to follow the new folder before a file is saved into
        ' it.
        Thread.Sleep(500)
        ' This CV is written through SaveStringToFile with a path that starts at CVDatabase, not
        ' directly on disk.
        Assert.True(files.SaveStringToFile("cv", "CVDatabase\" & pool & "\cv.doc"))
        Assert.True(WaitFor(Function() files.GetCVList("Folder = '" & pool & "'").Rows.Count = 1), "the watcher did not list the CV")
        Assert.False(CBool(files.GetCVList("Folder = '" & pool & "'").Rows(0)("Assigned")))
        Assert.True(files.MoveFile("CVDatabase\" & pool & "\cv.doc", "CandidatesCVs\" & candidate & "\cv.doc"))
        ' Both lists are read right after MoveFile with no waiting, so the move itself has to
        ' update the CV table for both folders.
        Assert.Equal(0, files.GetCVList("Folder = '" & pool & "'").Rows.Count)
        Assert.True(CBool(files.GetCVList("Folder = '" & candidate & "'").Rows(0)("Assigned")))
        ' A malformed filter is expected to give an empty table, not an exception.
        Assert.Equal(0, files.GetCVList("Folder = = 'x'").Rows.Count)
    End Sub

    ' Timer2 backs the database up once its BackupTime has passed, copies it into the weekday folder
    ' and sets LastBackup; the copy opens as a database with the rows written before it.
    <Fact>
    Public Sub Timer2BacksUpIntoWeekdayFolder()
        ' Copies go to a folder named after the key, so each run checks only its own files.
        Dim id = Key(), copies = "/tmp/gartelix-tests/backups-" & id
        ' ServiceType 6 is the backup row: Description holds the folder for the copies, and
        ' BackupTime the time after which Timer2 backs up.
        Db.Exec("Insert Into Services (ServiceId, ServiceType, Description, BackupTime) Values (@p0, 6, @p1, '2008-01-01 09:00:00')", id, copies)
        Try
            RunTimer2()
            ' The copy lands in a subfolder named after today's weekday, such as
            ' …\Monday\<dbName>.bak, because DayOfWeek.ToString gives the English day name.
            Dim copy = Path.Combine(copies, Date.Today.DayOfWeek.ToString, RRdata.dbName & ".bak")
            ' Reading the inserted row back shows the copy was taken after the insert and opens as
            ' an SQLite database.
            Assert.Equal(id, SqliteScalar(copy, "Select ServiceId From Services Where ServiceType = 6"))
            Assert.Equal(Date.Today, CDate(Db.Scalar("Select LastBackup From Services Where ServiceId = @p0", id)).Date)
        Finally
            ' The row is removed even on failure, so later Timer2 runs in the collection do not
            ' back up into this folder.
            Db.Exec("Delete From Services Where ServiceId = @p0", id)
        End Try
    End Sub

    ' Before BackupTime nothing is done; once backed up today, no second backup; a copy made today stays.
    <Fact>
    Public Sub BackupWaitsForItsTimeAndRunsOncePerDay()
        Dim id = Key(), copies = "/tmp/gartelix-tests/backups-" & id
        Dim copy = Path.Combine(copies, Date.Today.DayOfWeek.ToString, RRdata.dbName & ".bak")
        Db.Exec("Insert Into Services (ServiceId, ServiceType, Description) Values (@p0, 6, @p1)", id, copies)
        Try
            ' With no BackupTime, nothing happens: dbBackedUp stays False and LastBackup stays
            ' NULL.
            RunTimer2()
            Assert.False(RRdata.dbBackedUp)
            Assert.IsType(Of DBNull)(Db.Scalar("Select LastBackup From Services Where ServiceId = @p0", id))
            ' A copy with marker text is written first, as if made earlier today; the backup at
            ' the next run must leave that text in place.
            Directory.CreateDirectory(Path.GetDirectoryName(copy))
            File.WriteAllText(copy, "earlier today")
            Db.Exec("Update Services Set BackupTime = '2008-01-01 09:59:00' Where ServiceId = @p0", id)
            RunTimer2()
            Assert.True(RRdata.dbBackedUp)
            Assert.Equal("earlier today", File.ReadAllText(copy))
            ' Once LastBackup is today, a further run makes no new copy, so the deleted file stays
            ' gone.
            File.Delete(copy)
            RunTimer2()
            Assert.False(File.Exists(copy))
        Finally
            Db.Exec("Delete From Services Where ServiceId = @p0", id)
        End Try
    End Sub

    ' The client's backup request writes <RSFolder><db>.bak through the stand-in's backup device.
    <Fact>
    Public Sub ClientBackupWritesDatabaseFile()
        Dim id = Key()
        Db.Exec("Insert Into Services (ServiceId, ServiceType) Values (@p0, 6)", id)
        Try
            Assert.True(Remote(Of RSDatasave1)().BackupDatabase())
            ' The client's copy goes straight into RSFolder, not a weekday folder, and holds the
            ' row inserted above.
            Assert.Equal(id, SqliteScalar(RRdata.RSFolder & RRdata.dbName & ".bak", "Select ServiceId From Services Where ServiceType = 6"))
            Assert.Equal(Date.Today, CDate(Db.Scalar("Select LastBackup From Services Where ServiceId = @p0", id)).Date)
        Finally
            Db.Exec("Delete From Services Where ServiceId = @p0", id)
        End Try
    End Sub

    ''' <summary>Timer2's regular (not daily) round.</summary>
    Private Sub RunTimer2()
        ' dbBackedUp is shared and stays set after any backup, so it is cleared first and each
        ' run's checks on it reflect that run alone.
        RRdata.dbBackedUp = False
        fixture.Service.Timer2Tick()
    End Sub

    Friend Shared Function Key() As String
        ' "gx" plus the first 20 of the 32 hex digits of a new GUID in "N" format gives 22
        ' characters with no hyphens or quotes.
        Return "gx" & Guid.NewGuid.ToString("N").Substring(0, 20)
    End Function

    ''' <summary>One value from a SQLite file (Mono's own SQLite provider).</summary>
    Friend Shared Function SqliteScalar(file As String, sql As String) As Object
        ' The provider is loaded by assembly-qualified name at run time; True makes GetType throw
        ' if it cannot be found, instead of returning Nothing.
        Dim type = System.Type.GetType("Mono.Data.Sqlite.SqliteConnection, Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756", True)
        ' The connection is opened read-only so checking a backup cannot change it; Using disposes
        ' the command and the connection.
        Using cn = CType(Activator.CreateInstance(type, "Data Source=" & file & ";Read Only=True"), IDbConnection), cmd = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = sql
            ' ExecuteScalar returns the first column of the first row, or Nothing when no row is
            ' found.
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
