''' <summary>
''' Keeps the in-memory CV table RRdata.dtCVs in step with the files under the CVDatabase and
''' CandidatesCVs folders beneath RRdata.RSFolder. Two FileSystemWatchers, one per folder, share the
''' same three handlers, which run on watcher threads once EnableRaisingEvents is set. A created
''' file adds a row keyed by file name and immediate parent folder, or refreshes the date on an
''' existing row. A deleted file removes its row, and a rename is a delete of the old name followed
''' by a create of the new one. Each table change is made under a lock on dtCVs and committed with
''' AcceptChanges, and any error is written to RRdata.EventLog1 instead of being thrown.
''' </summary>
Public Class RSFileWatcher

    ' Create a new FileSystemWatcher.
    Private RSWatcher As IO.FileSystemWatcher
    ''' <summary>
    ''' Second watcher for the CandidatesCVs folder, wired to the same handlers as RSWatcher.
    ''' </summary>
    Private RSWatcher1 As IO.FileSystemWatcher

    Sub New()

        ' If setting up either path throws, for example because a folder is missing, the error is
        ' only logged. Any watcher not yet enabled stays idle.
        Try

            ' Create a new FileSystemWatcher.
            RSWatcher = New IO.FileSystemWatcher()

            ' Set the path.
            RSWatcher.Path = IO.Path.GetFullPath(RRdata.RSFolder & "CVDatabase\")
            ' Events from nested folders are reported too, and the handlers record the file's own
            ' parent folder, not the watched root.
            RSWatcher.IncludeSubdirectories = True

            ' Filter CV 
            RSWatcher.Filter = ""

            ' Only watch filename changes.
            RSWatcher.NotifyFilter = IO.NotifyFilters.FileName

            ' Add handlers.
            AddHandler RSWatcher.Created, AddressOf OnCreated

            AddHandler RSWatcher.Deleted, AddressOf OnDeleted

            AddHandler RSWatcher.Renamed, AddressOf OnRenamed

            ' Save all CVs watching
            RSWatcher1 = New IO.FileSystemWatcher()

            RSWatcher1.Path = IO.Path.GetFullPath(RRdata.RSFolder & "CandidatesCVs\")
            RSWatcher1.IncludeSubdirectories = True

            ' Filter CV 
            RSWatcher1.Filter = ""

            ' Only watch filename changes.
            RSWatcher1.NotifyFilter = IO.NotifyFilters.FileName

            ' Add handlers.
            AddHandler RSWatcher1.Created, AddressOf OnCreated

            AddHandler RSWatcher1.Deleted, AddressOf OnDeleted

            AddHandler RSWatcher1.Renamed, AddressOf OnRenamed

            ' RSWatcher1 starts before RSWatcher, so events can reach the handlers while the
            ' constructor is still running.
            RSWatcher1.EnableRaisingEvents = True

            ' Start watching.
            RSWatcher.EnableRaisingEvents = True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("RSFileWatcher startup error " & ex.ToString)
        End Try

    End Sub

    ' Define the event handlers.
    Private Sub OnCreated(ByVal source As Object, ByVal e As IO.FileSystemEventArgs)

        Try
            ' Specify what is done when a file is created, 
            '   changed, or deleted.

            Dim tempStatus As Boolean = False

            ' Column 3 is True whenever the full path does not contain "cvdatab" in any case, as
            ' for files under CandidatesCVs.
            If e.FullPath.ToLower.IndexOf("cvdatab") < 0 Then tempStatus = True

            Dim tempFolderpath() As String = e.FullPath.Split(IO.Path.DirectorySeparatorChar)
            ' The folder is the second-to-last path segment. For example,
            ' ...\CandidatesCVs\Smith\cv.doc gives "Smith".
            Dim folder As String = tempFolderpath(tempFolderpath.Length - 2)

            ' Single quotes are doubled so that names containing them are valid inside the
            ' DataTable filter expression.
            Dim dr() As DataRow = RRdata.dtCVs.Select(String.Format("Filename = '{0}' AND Folder = '{1}' ", IO.Path.GetFileName(e.FullPath.Replace("'", "''")), folder.Replace("'", "''")))

            ' A row that already exists only has its date (column 2) set to today, so repeated
            ' create events never duplicate rows.
            If dr.Length <> 0 Then
                SyncLock RRdata.dtCVs
                    dr(0).Item(2) = Date.Today
                    dr(0).EndEdit()
                    ' AcceptChanges commits the edit so the row goes back to Unchanged.
                    RRdata.dtCVs.AcceptChanges()
                End SyncLock

                Exit Sub
            End If

            SyncLock RRdata.dtCVs

                ' Column order is file name, folder, date, then the CVDatabase-outside flag,
                ' matching the lookup above.
                Dim R As DataRow = RRdata.dtCVs.NewRow
                R.Item(0) = IO.Path.GetFileName(e.FullPath)
                R.Item(1) = folder
                R.Item(2) = Date.Today
                R.Item(3) = tempStatus

                RRdata.dtCVs.Rows.Add(R)
                RRdata.dtCVs.AcceptChanges()

            End SyncLock

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("RSFileWatcher OnCreated error " & ex.ToString)
        End Try
    End Sub

    Private Sub OnDeleted(ByVal source As Object, ByVal e As IO.FileSystemEventArgs)
        Try
            ' Specify what is done when a file is created, 
            '   changed, or deleted.

            Dim tempFolderpath() As String = e.FullPath.Split(IO.Path.DirectorySeparatorChar)
            ' The same parent-folder rule as OnCreated is used, so deletes find the rows that
            ' creates added.
            Dim folder As String = tempFolderpath(tempFolderpath.Length - 2)

            Dim dr() As DataRow = RRdata.dtCVs.Select(String.Format("Filename = '{0}' AND Folder = '{1}' ", IO.Path.GetFileName(e.FullPath).Replace("'", "''"), folder.Replace("'", "''")))

            ' A file with no matching row is ignored.
            If dr.Length = 0 Then Exit Sub

            SyncLock RRdata.dtCVs
                ' Delete followed by AcceptChanges removes the row from the table entirely. Only
                ' the first match is removed.
                dr(0).Delete()
                RRdata.dtCVs.AcceptChanges()
            End SyncLock

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("RSFileWatcher OnDeleted error " & ex.ToString)
        End Try
    End Sub

    ' A rename is handled as removal of the old name followed by addition of the new one.
    Private Sub OnRenamed(ByVal source As Object, ByVal e As IO.RenamedEventArgs)
        ' New event args are built from the old path so OnDeleted splits the old folder and name.
        ' The RenamedEventArgs itself carries the new path into OnCreated.
        OnDeleted(source, New IO.FileSystemEventArgs(IO.WatcherChangeTypes.Deleted, IO.Path.GetDirectoryName(e.OldFullPath), IO.Path.GetFileName(e.OldFullPath)))
        OnCreated(source, e)
    End Sub

End Class
