Imports System.Configuration
Imports System.IO
Imports System.Threading
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Ipc
Imports System.Runtime.Remoting.Channels.Http
Imports System.Runtime.Remoting.Channels.Tcp
Imports System.Management
Imports System.IO.Compression
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq
Imports System.Net
Imports Newtonsoft.Json
Imports Amazon.SQS.Model
Imports Amazon.SQS
Imports System.Data.Common


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Service1
    Inherits System.ServiceProcess.ServiceBase

    ''' <summary>
    ''' Port numbers for the TCP and HTTP remoting channels. ReadConfig reads them as text from the
    ''' instance's numbered app setting keys, and only SetRemoting converts them with CInt. A
    ''' non-numeric value therefore fails there, where the failure starts Timer1 and stops the
    ''' service.
    ''' </summary>
    Private TCPChannelNo As String
    Private HTTPChannelNo As String
    ''' <summary>
    ''' Windows display name of this service, found in OnStart by matching the process id through
    ''' WMI. Compared lower-cased, it picks the config key suffix in ReadConfig, the connection
    ''' string in OnStart, whether the IPC channel is registered, and which service Timer1 stops. An
    ''' empty or unlisted name matches no Select Case branch.
    ''' </summary>
    Private instanceName As String = ""
    ''' <summary>
    ''' SiteCode of the first Services row with ServiceType 0, set in OnStart and refreshed on each
    ''' ordinary Timer2 tick. CheckGDPR returns at once while it is empty, so the GDPR work cannot
    ''' run before the Services table has been loaded.
    ''' </summary>
    Private thisSiteCode As String = ""
    ''' <summary>
    ''' Raised in OnStart and again at each day rollover when a ServiceType 25 Services row exists.
    ''' InterviewAlerts clears it only after a reminder file has been uploaded, so reminders go out
    ''' at most once per raise, and a failed or empty attempt is retried on the next tick.
    ''' </summary>
    Private interviewAlertPending As Boolean = False

    ''' <summary>
    ''' Shared lock objects. SetMenus holds menuLock for the whole clear-and-refill of
    ''' RRdata.dsClientData, so code that enters the same lock before reading the menu tables never
    ''' sees them half loaded.
    ''' </summary>
    Public Shared msqLock As New Object
    Public Shared menuLock As New Object

    Public Shared dsMutex As New Mutex
    Public Shared autoSkillMutex As New Mutex

    ''' <summary>
    ''' Matches one character that XML 1.0 text cannot carry. That is a low surrogate with no high
    ''' surrogate before it, a high surrogate with no low surrogate after it, a C0 control other
    ''' than tab, line feed and carriage return, DEL and the C1 controls, or U+FEFF, U+FFFE or
    ''' U+FFFF. Correct surrogate pairs are not matched. For example, A followed by U+0001 and then
    ''' B becomes AB after RemoveInvalidXMLChars. Compiled because it runs on every text field of
    ''' every vacancy.
    ''' </summary>
    Private Shared _invalidXMLChars As New Regex( _
         "(?<![\uD800-\uDBFF])[\uDC00-\uDFFF]|[\uD800-\uDBFF](?![\uDC00-\uDFFF])|[\x00-\x08\x0B\x0C\x0E-\x1F\x7F-\x9F\uFEFF\uFFFE\uFFFF]", _
         RegexOptions.Compiled)

#Region "Setup Methods"

    ''' <summary>
    ''' Runs the whole start sequence on the service control thread: event log, startup wait,
    ''' instance name, configuration, folders, database probe, datasets and menus, remoting, then
    ''' timers. A failed configuration read, database probe or remoting setup starts Timer1, which
    ''' stops the service a second later, so OnStart itself returns normally and the stop follows.
    ''' Errors that reach the outer Catch are only logged, and the service keeps running with
    ''' whatever was set up before the failure.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Try
            ' Registered before anything else so that exceptions escaping on other threads, such
            ' as timer callbacks, are written to the event log. The handler only records them; it
            ' cannot keep the process alive.
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnHandledException

            'Set-up a reference to this class for other classes to use
            RRdata.ServiceRef = Me


            'Create the Event log ref 
            If Not EventLog.SourceExists("JalbeDex") Then
                ' Creating the source also registers a log of the same name, so this service's
                ' entries go to their own log rather than the Application log. Creating a source
                ' needs administrative rights, which the service account must have on the first
                ' start.
                EventLog.CreateEventSource("JalbeDex", "JalbeDex")
            End If
            'Create the eventlog reference
            RRdata.EventLog1 = New EventLog()
            ' Every WriteEntry in this class after this point, including the unhandled-exception
            ' handler, goes through RRdata.EventLog1. This object must therefore exist before any
            ' later step can fail.
            RRdata.EventLog1.Source = "JalbeDex"

            Try
                ' OverwriteAsNeeded with a one-day minimum lets the log discard its oldest entries
                ' instead of refusing new ones when it is full.
                RRdata.EventLog1.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
            Catch ex As NotSupportedException
                'A file-based event log (Mono's) keeps no overflow policy
            End Try

            'Get the Configuration data for the instance (from the GarteLix.exe.Config file). Also gets the Windows service name
            'This is used to separate the Config data for a number of instances
            Try
                Dim appReader As New AppSettingsReader
                Dim durationSecs As Integer = 30
                Try
                    ' The setting is read as text and converted to Integer on assignment. A
                    ' missing key or a non-numeric value throws, is logged, and leaves the
                    ' 30-second default.
                    durationSecs = appReader.GetValue("WaitOnStartup", GetType(String)).Trim
                Catch ex As Exception
                    RRdata.EventLog1.WriteEntry("WaitOnStartup setting not read, 30 seconds assumed " & ex.ToString)
                End Try
                ' Limits the wait to 0–60 seconds; anything outside that falls back to 30.
                ' Example: a setting of 90 becomes 30, and 0 means no wait at all.
                If durationSecs < 0 Or durationSecs > 60 Then durationSecs = 30
                Try
                    ' Asks the service control manager for the wait plus 30 seconds of margin
                    ' before the start is judged hung; a 45-second wait requests 75000 ms.
                    RequestAdditionalTime((durationSecs + 30) * 1000)
                Catch ex As NotImplementedException
                    'Mono's service host grants no extra start time
                End Try
                ' Blocks the start thread for the configured number of seconds before any WMI,
                ' configuration or database work is attempted.
                Thread.Sleep(durationSecs * 1000)

                Dim processId As Integer = Process.GetCurrentProcess().Id

                ' Finds the Win32_Service entry running in this process and takes the DisplayName
                ' of the first one returned. If no entry matches, the loop never runs and
                ' instanceName stays empty.
                Dim Query As New ManagementObjectSearcher("Select DisplayName From Win32_Service Where ProcessId = " & processId.ToString)
                Dim QueryCollection As ManagementObjectCollection = Query.Get()

                'Extract the display name that identifies the instance
                Dim M As ManagementObject
                For Each M In QueryCollection
                    instanceName = M("DisplayName").ToString
                    Exit For
                Next
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("RS Data Service failed to get instance name from Windows (WMI ?) " & ex.ToString)
                RRdata.EventLog1.WriteEntry("Default instance assumed is GarteLix")
                ' Any WMI failure falls back to the default instance name. That name selects the
                ' first branch both in ReadConfig and in the connection-string Select Case below.
                instanceName = "gartelix"
            End Try

            ' ReadConfig must succeed before anything that uses RRdata.RSFolder or the channel
            ' ports. On failure Timer1 fires after one second and stops the service, and Exit Sub
            ' returns so that the service control manager first sees a completed start.
            If ReadConfig() = False Then
                Timer1.Interval = 1000
                Timer1.Start()
                Exit Sub
            End If

            ' Seeds the day-rollover check in Timer2_Elapsed with today's day of year, so the
            ' first tick runs the ordinary branch rather than the daily reset.
            RRdata.dayNumber = Date.Today.DayOfYear

            ' CreateFolders builds its paths from RRdata.RSFolder, so it has to follow a
            ' successful ReadConfig.
            CreateFolders()
            RRdata.TableSetup()

            'connect to the database
            Try
                ' Picks the database name and connection string for the instance. An instance name
                ' that matches no Case leaves RRdata.ConnectString and dbName as they were, and
                ' the probe below then decides whether the service can continue.
                Select Case instanceName.ToLower
                    Case "gartelix"
                        RRdata.dbName = "SelreBex2"
                        RRdata.ConnectString = My.Settings.SelreBex2ConnectionString
                    Case "jalbedex5"
                        RRdata.dbName = "SelreBex5"
                        RRdata.ConnectString = My.Settings.SelreBex5ConnectionString
                    Case "jalbedex6"
                        RRdata.dbName = "SelreBex6"
                        RRdata.ConnectString = My.Settings.SelreBex6ConnectionString
                    Case "jalbedex7"
                        RRdata.dbName = "SelreBex7"
                        RRdata.ConnectString = My.Settings.SelreBex7ConnectionString
                    Case "jalbedex8"
                        RRdata.dbName = "SelreBex8"
                        RRdata.ConnectString = My.Settings.SelreBex8ConnectionString
                    Case "jalbedex9"
                        RRdata.dbName = "SelreBex9"
                        RRdata.ConnectString = My.Settings.SelreBex9ConnectionString
                End Select

                ' Opens and closes one connection only to prove the database is reachable. Any
                ' failure is logged and, as with a bad configuration, Timer1 stops the service.
                Using sqlConnection1 As New SqlConnection(RRdata.ConnectString)
                    sqlConnection1.Open()
                    sqlConnection1.Close()
                    RRdata.EventLog1.WriteEntry("Instance " & instanceName & " successfully connected to SQL Server Express database")
                End Using

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Cannot connect to RS Database " & ex.ToString)
                Timer1.Interval = 1000
                Timer1.Start()
                Exit Sub
            End Try

            ' For DBUpdate here, and for ClearanceExpiry and the other objects created the same
            ' way below, only the constructor runs; the instances are not kept.
            Dim myUpdates As New DBUpdate

            ' CreateDatasets supplies the shared dataset and table shapes. RRdata.dsClientData has
            ' to exist at this point because SetMenus fills its tables and the Services selects
            ' below read from it.
            Dim cds As New CreateDatasets
            RRdata.dsDatabase = cds.GetMainDataset
            RRdata.dsSubSet = cds.GetReturnSet
            RRdata.dsClientData = cds.GetMenuDataset
            RRdata.dataTables = cds.GetTables
            RRdata.dsInvoices = cds.GetInvoicesDataset

            'Set important flags
            If RRdata.dsSubSet.Tables("Contacts").Columns.Contains("Restricted") Then RRdata.hasRestricted = True
            ' hasRestricted (set just above) and hasAccessList follow the columns present in the
            ' subset dataset's Contacts table, so they track the database schema rather than a
            ' setting.
            If RRdata.dsSubSet.Tables("Contacts").Columns.Contains("AccessList") Then RRdata.hasAccessList = True
            SetMenus()
            ' SetMenus has just set applyTeamRules from setting 105; this check, run after it,
            ' turns the rule off when the main Contacts table has no AccessList column. The order
            ' matters: running SetMenus after this check would undo it, and any later SetMenus
            ' call does undo it.
            If Not RRdata.dsDatabase.Tables("Contacts").Columns.Contains("AccessList") Then
                RRdata.applyTeamRules = False
            End If

            ' Adds the four CV table columns once. SetUpCVTable, first run from Timer3, writes
            ' rows by column position 0 to 3, so this must happen before Timer3 fires.
            SetCVTable()
            ' Remoting is registered only after the datasets and menu tables are loaded, so the
            ' first remote call arrives with them in place.
            SetRemoting()

            If RRdata.dsClientData.Tables("Services").Select("ServiceType = 25").Length > 0 Then interviewAlertPending = True
            RRdata.urlAWSGP = ""
            Dim syncCount As Integer = 0

            Dim itemReturn As Integer
            ' The first ServiceType 0 Services row carries the site code. Its ItemValue2 is an
            ' optional housekeeping interval in minutes that overrides the config value when it
            ' parses as a positive integer. Example: an ItemValue2 of 5 gives a 300000 ms Timer2
            ' interval, while 0, blank or text keeps the config value.
            Dim svdr() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 0")
            If svdr.Length > 0 Then
                thisSiteCode = svdr(0)("SiteCode").ToString
                If Not svdr(0).IsNull("ItemValue2") Then
                    If Int32.TryParse(svdr(0)("ItemValue2").ToString, itemReturn) Then
                        If itemReturn > 0 Then
                            RRdata.Timer2Interval = itemReturn
                        End If
                    End If
                End If
            End If
            ' Clears embargoes whose expiry has passed, once at start; Timer2 repeats this at each
            ' day rollover.
            CheckCompanyEmbargos()

            ' Timer2_Elapsed only enters when syncTimer2 is 0, so the flag is cleared before the
            ' timer starts.
            RRdata.syncTimer2 = 0

            Timer2.AutoReset = True
            ' Converts minutes to milliseconds: the config default of 20 gives 1200000 ms.
            Timer2.Interval = 60000 * RRdata.Timer2Interval
            RRdata.EventLog1.WriteEntry("Timer Interval (mins) = " & (Timer2.Interval / 60000).ToString)
            Timer2.Start()
            ' Timer3 is one-shot, because AutoReset is False from InitializeComponent. The CV
            ' table, file watcher, alert mailer and message queues are therefore set up once,
            ' about 20 seconds after OnStart returns.
            Timer3.Interval = 20000
            Timer3.Enabled = True

            'Set-up for Vacancy Monster data export (news gateway) if a Service exists
            Dim intv As Integer
            ' ServiceType 15 rows configure the periodic vacancy upload, and Timer4 is created
            ' only when such a row exists. ItemValue1 gives an interval of 1 to 24 hours with 2 as
            ' the default, so 30 or -1 becomes 2. Here that value is only logged: the first tick
            ' comes after 30 minutes, and Timer4_Elapsed then applies the hourly interval itself.
            Dim monsterDataRows() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 15")

            If monsterDataRows.Length > 0 Then
                intv = 2
                If IsNumeric(monsterDataRows(0)("ItemValue1").ToString) Then
                    intv = CInt(monsterDataRows(0)("ItemValue1").ToString)
                End If
                If intv <= 0 Or intv > 24 Then intv = 2

                Timer4 = New Timers.Timer
                Timer4.AutoReset = True
                Timer4.Interval = 1000 * 60 * 30
                Timer4.Enabled = True
                RRdata.EventLog1.WriteEntry("RS Dataservice - Vacancies FTP Interval(hours): " & intv.ToString)
            End If

            Dim expiry As New ClearanceExpiry
            ' CheckGDPR gates itself on site code, setting 178, weekdays and hours, so at start it
            ' often returns without doing anything.
            CheckGDPR()

            RRdata.EventLog1.WriteEntry("RS Database Service for SSE Ready - Instance Name: " & instanceName)

            'Status Duration Logging
            If RRdata.statusDurationLog Then
                Dim statuses As New StatusLogging(RRdata.ConnectString)
            End If

            'Not Working Status
            If RRdata.notWorkingStatus = True Then
                Dim notWorking As New SetNotWorkedStatus(RRdata.ConnectString)
                notWorking.Run()
            End If

            Dim diskSpace As New DiskSpaceCheck
            diskSpace.DiskCheck()

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error Starting RS Data Service " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Treats a missing scalar and a database NULL alike. ExecuteScalar gives Nothing when no row
    ''' matches and DBNull.Value when the matched column is NULL, and both come back as Nothing. Any
    ''' other value goes through CType, so a value that cannot convert to T throws
    ''' InvalidCastException to the caller.
    ''' </summary>
    Public Shared Function ConvertFromDBVal(Of T)(ByVal obj As Object) As T
        If obj Is Nothing OrElse obj Is DBNull.Value Then
            Return Nothing 'if it was a nullable column, it'll become null, otherwise default(T)
        Else
            Return CType(obj, T)
        End If
    End Function

    Protected Overrides Sub OnStop()
        RRdata.EventLog1.WriteEntry("RS Database Service for SSE Closed")
    End Sub

    Private Sub OnUnHandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)

        RRdata.EventLog1.WriteEntry("Unhandled Exception " & e.ExceptionObject.ToString)
    End Sub

    ''' <summary>
    ''' Registers the listening channels and the remotely callable types. The IPC channel is
    ''' optional and its failure is caught separately, so HTTP and TCP still register. A failure on
    ''' HTTP, TCP or type registration starts Timer1, which stops the service.
    ''' </summary>
    Private Sub SetRemoting()
        Try
            'Initialize Remoting Channels

            Dim cult As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture

            Dim properties As IDictionary = New Hashtable()

            Try
                ' The named-pipe channel is opened only for the default instance, and only when
                ' the thread culture's language is English. Other instances are reached through
                ' HTTP and TCP alone.
                If cult.TwoLetterISOLanguageName.ToLower = "en" And instanceName.ToLower = "gartelix" Then
                    ' portName is the pipe name clients connect to. authorizedGroup Everyone lets
                    ' any local account open the pipe, and the Low type filter level limits which
                    ' types the binary formatter will deserialize from incoming calls.
                    properties("portName") = "Server"
                    properties("exclusiveAddressUse") = False
                    properties("authorizedGroup") = "Everyone"
                    properties("typeFilterLevel") = Runtime.Serialization.Formatters.TypeFilterLevel.Low
                    properties("ref") = "ipc"

                    ChannelServices.RegisterChannel(New IpcServerChannel(properties, Nothing), False)
                    RRdata.EventLog1.WriteEntry("IPC Channel Registered")
                End If
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Set Remoting - IPC Failed. Culture: " & cult.TwoLetterISOLanguageName & "  " & ex.ToString)
            End Try

            ' Both channels use the binary formatter on the ports from ReadConfig. CInt throws on
            ' a non-numeric port, and a port already in use also throws; each case ends in the
            ' Timer1 stop.
            ChannelServices.RegisterChannel(New HttpServerChannel("HTTP", CInt(HTTPChannelNo), New Runtime.Remoting.Channels.BinaryServerFormatterSinkProvider), False)
            ChannelServices.RegisterChannel(New TcpServerChannel("TCP", CInt(TCPChannelNo), New Runtime.Remoting.Channels.BinaryServerFormatterSinkProvider), False)

            ' SingleCall creates a fresh server object for each remote call and discards it
            ' afterwards, so these types keep no state between calls. Anything they share has to
            ' live in shared fields such as those of RRdata.
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(RSFunctions1), "RSFunctions1.rem", WellKnownObjectMode.SingleCall)
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(RSDatasave1), "RSDatasave1.rem", WellKnownObjectMode.SingleCall)
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(RSProperties1), "RSProperties1.rem", WellKnownObjectMode.SingleCall)
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(RSFiles1), "RSFiles1.rem", WellKnownObjectMode.SingleCall)
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(WDS1), "WDS1.rem", WellKnownObjectMode.SingleCall)
            RemotingConfiguration.RegisterWellKnownServiceType(GetType(Invoicing), "Invoicing.rem", WellKnownObjectMode.SingleCall)

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in Remoting Setup in " & instanceName & "  " & ex.ToString)
            Timer1.Interval = 1000
            Timer1.Start()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Lifts company embargoes whose expiry date is today or earlier, together with the embargo
    ''' flag of each of the company's contacts. It does nothing when the cached Companies schema
    ''' lacks an Embargoed column, and any database error is logged and ends the run.
    ''' </summary>
    Private Sub CheckCompanyEmbargos()
        If RRdata.dsDatabase.Tables("Companies").Columns.Contains("Embargoed") Then
            Dim rdr As SqlDataReader = Nothing
            Try
                Using myConnection As New SqlConnection(RRdata.ConnectString)
                    myConnection.Open()
                    Dim cmd As New SqlCommand("", myConnection)
                    Dim coForEmbargo As New List(Of String)

                    Dim selectCmd As New SqlCommand("", myConnection)
                    ' The date is compared as yyyy-MM-dd text. A company whose EmbargoExpiry is
                    ' NULL never satisfies the comparison, so an embargo without an expiry stays
                    ' in place.
                    selectCmd.CommandText = "Select CompanyId FROM Companies Where EmbargoExpiry <= @today"
                    selectCmd.Parameters.AddWithValue("@today", Date.Today.ToString("yyyy-MM-dd"))
                    ' All ids are read and the reader is closed before any update, because the one
                    ' connection cannot run the updates while the reader is still open on it.
                    rdr = selectCmd.ExecuteReader
                    If rdr.HasRows Then
                        While rdr.Read
                            coForEmbargo.Add(rdr(0).ToString)
                        End While
                    End If
                    rdr.Close()
                    rdr.Dispose()

                    If coForEmbargo.Count > 0 Then
                        For Each coId As String In coForEmbargo
                            ' The company and its contacts are cleared by two separate statements.
                            ' An exception at either one ends the loop and is logged, and the
                            ' companies after it in the list are picked up on the next run.
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@companyId", coId)
                            cmd.CommandText = "Update Companies Set Embargoed ='False', EmbargoExpiry = null Where CompanyId=@companyId"
                            cmd.ExecuteNonQuery()
                            cmd.CommandText = "Update Contacts Set Embargoed='False' Where CompanyId=@companyId"
                            cmd.ExecuteNonQuery()
                            RRdata.EventLog1.WriteEntry("Embargo Cancelled " & coId)
                        Next
                    End If

                    selectCmd.Dispose()
                    cmd.Dispose()
                    myConnection.Close()
                End Using

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Error in Embargo Check   " & ex.ToString)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Refreshes the menu tables and the settings flags from the database
    ''' </summary>
    Friend Sub SetMenus()
        ' menuLock is held for the whole refill and released in Finally, so threads entering the
        ' same lock wait until every table and flag below has been reloaded.
        Try
            Monitor.Enter(menuLock)
            ' Clear empties every table of the dataset first; without it, each Fill below would
            ' merge into or append to the old rows. If a later Fill throws, the tables not yet
            ' filled stay empty until the next successful call.
            RRdata.dsClientData.Clear()

            Using myConnection As New SqlConnection(RRdata.ConnectString)
                myConnection.Open()

                Dim sdaTitles As New SqlDataAdapter("Select * FROM Titles", myConnection)
                sdaTitles.Fill(RRdata.dsClientData.Tables("Titles"))
                sdaTitles.Dispose()

                Dim sdaLocales As New SqlDataAdapter("Select * FROM Counties", myConnection)
                sdaLocales.Fill(RRdata.dsClientData.Tables("Counties"))
                sdaLocales.Dispose()

                Dim sdaCountries As New SqlDataAdapter("Select * FROM Countries", myConnection)
                sdaCountries.Fill(RRdata.dsClientData.Tables("Countries"))
                sdaCountries.Dispose()

                Dim sdaLogNotes As New SqlDataAdapter("Select * FROM LogNotes2", myConnection)
                sdaLogNotes.Fill(RRdata.dsClientData.Tables("LogNotes2"))
                sdaLogNotes.Dispose()

                Dim sdaSkills As New SqlDataAdapter("Select * FROM Skills", myConnection)
                sdaSkills.Fill(RRdata.dsClientData.Tables("Skills"))
                sdaSkills.Dispose()

                Dim sdaJobTitle As New SqlDataAdapter("Select * FROM JobTitles", myConnection)
                sdaJobTitle.Fill(RRdata.dsClientData.Tables("JobTitles"))
                sdaJobTitle.Dispose()

                Dim sdaLocations As New SqlDataAdapter("Select * FROM Locations", myConnection)
                sdaLocations.Fill(RRdata.dsClientData.Tables("Locations"))
                sdaLocations.Dispose()

                Dim sdaSectors As New SqlDataAdapter("Select * FROM Sectors", myConnection)
                sdaSectors.Fill(RRdata.dsClientData.Tables("Sectors"))
                sdaSectors.Dispose()

                Dim sdaSegments As New SqlDataAdapter("Select * FROM Segments", myConnection)
                sdaSegments.Fill(RRdata.dsClientData.Tables("Segments"))
                sdaSegments.Dispose()

                Dim sdaTypes As New SqlDataAdapter("Select * FROM Types", myConnection)
                sdaTypes.Fill(RRdata.dsClientData.Tables("Types"))
                sdaTypes.Dispose()

                Dim sdaUsers As New SqlDataAdapter("Select * FROM Users", myConnection)
                sdaUsers.Fill(RRdata.dsClientData.Tables("Users"))
                sdaUsers.Dispose()

                Dim sdaStatus As New SqlDataAdapter("Select * FROM Status", myConnection)
                sdaStatus.Fill(RRdata.dsClientData.Tables("Status"))
                sdaStatus.Dispose()

                Dim sdaServices As New SqlDataAdapter("Select * FROM Services", myConnection)
                sdaServices.Fill(RRdata.dsClientData.Tables("Services"))
                sdaServices.Dispose()

                Dim sdaAliases As New SqlDataAdapter("Select * FROM SkillAliases", myConnection)
                sdaAliases.Fill(RRdata.dsClientData.Tables("SkillAliases"))
                sdaAliases.Dispose()

                ' Optional tables are filled only when CreateDatasets defined them in the dataset,
                ' so the query runs only for tables the dataset knows.
                If RRdata.dsClientData.Tables.Contains("Certificates") Then
                    Dim sdaCertificates As New SqlDataAdapter("Select * FROM Certificates", myConnection)
                    sdaCertificates.Fill(RRdata.dsClientData.Tables("Certificates"))
                    sdaCertificates.Dispose()
                End If

                If RRdata.dsClientData.Tables.Contains("Teams") Then
                    Dim sdaTeams As New SqlDataAdapter("Select * FROM Teams", myConnection)
                    sdaTeams.Fill(RRdata.dsClientData.Tables("Teams"))
                    sdaTeams.Dispose()
                End If

                If RRdata.dsClientData.Tables.Contains("Disciplines") Then
                    Dim sdaDisciplines As New SqlDataAdapter("Select * FROM Disciplines", myConnection)
                    sdaDisciplines.Fill(RRdata.dsClientData.Tables("Disciplines"))
                    sdaDisciplines.Dispose()
                End If

                If RRdata.dsClientData.Tables.Contains("Profiles") Then
                    Dim sdaProfiles As New SqlDataAdapter("Select * FROM Profiles", myConnection)
                    sdaProfiles.Fill(RRdata.dsClientData.Tables("Profiles"))
                    sdaProfiles.Dispose()
                End If

                If RRdata.dsClientData.Tables.Contains("SubLocations") Then
                    Dim sdaSubLocs As New SqlDataAdapter("Select * FROM SubLocations", myConnection)
                    sdaSubLocs.Fill(RRdata.dsClientData.Tables("SubLocations"))
                    sdaSubLocs.Dispose()
                End If

                ' Setting 66 works the other way round from the rest. Contact logs are retrieved
                ' when the row is absent or its SettingsId is NULL or empty, and not retrieved
                ' when the setting holds a value.
                Dim contLogSetting As String = ConvertFromDBVal(Of String)(New SqlCommand("SELECT SettingsId From Settings Where Id=66", myConnection).ExecuteScalar())
                If String.IsNullOrEmpty(contLogSetting) Then
                    RRdata.retrieveContactLogs = True
                Else
                    RRdata.retrieveContactLogs = False
                End If

                ' For the remaining settings only the row's presence counts. ExecuteScalar returns
                ' Nothing when no Settings row has the Id, whereas a row with a NULL SettingsId
                ' returns DBNull.Value and so still turns the flag on.
                Dim teamRulesCommand As New SqlCommand("SELECT SettingsId From Settings Where Id=105", myConnection)
                If teamRulesCommand.ExecuteScalar Is Nothing Then
                    RRdata.applyTeamRules = False
                Else
                    RRdata.applyTeamRules = True
                End If

                Dim gdprEn As New SqlCommand("SELECT SettingsId From Settings Where Id=178", myConnection)
                If gdprEn.ExecuteScalar Is Nothing Then
                    RRdata.gdprEnabled = False
                Else

                    RRdata.gdprEnabled = True
                End If

                Dim setRestricted As New SqlCommand("SELECT SettingsId From Settings Where Id=184", myConnection)
                If setRestricted.ExecuteScalar Is Nothing Then
                    RRdata.setRestricted = False
                Else
                    RRdata.setRestricted = True
                End If


                Dim deleteDeclined As New SqlCommand("SELECT SettingsId From Settings Where Id=177", myConnection)
                If deleteDeclined.ExecuteScalar Is Nothing Then
                    RRdata.deleteOnDeclined = False
                Else
                    RRdata.deleteOnDeclined = True
                End If

                Dim statusDuration As New SqlCommand("SELECT SettingsId From Settings Where Id=198", myConnection)
                If statusDuration.ExecuteScalar Is Nothing Then
                    RRdata.statusDurationLog = False
                Else
                    RRdata.statusDurationLog = True
                End If

                Dim notWorking As New SqlCommand("SELECT SettingsId From Settings Where Id=230", myConnection)
                If notWorking.ExecuteScalar Is Nothing Then
                    RRdata.notWorkingStatus = False
                Else
                    RRdata.notWorkingStatus = True
                End If

                Dim solneVex As New SqlCommand("SELECT SettingsId From Settings Where Id=136", myConnection)
                If solneVex.ExecuteScalar Is Nothing Then
                    RRdata.IsSolneVex = False
                Else
                    RRdata.IsSolneVex = True
                End If
                Dim garvato As New SqlCommand("SELECT SettingsId From Settings Where Id=258", myConnection)
                If garvato.ExecuteScalar Is Nothing Then
                    RRdata.IsGarvato = False
                Else
                    RRdata.IsGarvato = True
                End If
                garvato.Dispose()


                myConnection.Close()

            End Using


        Catch ex As Exception
            ' An error here is logged, and the flags not yet reached keep their previous values;
            ' the lock is still released by Finally.
            RRdata.EventLog1.WriteEntry("SetMenus Table Input " & ex.ToString)

        Finally
            Monitor.Exit(menuLock)
        End Try
    End Sub

    ''' <summary>
    ''' Stops this service through the service control manager; ServiceController accepts the
    ''' display name held in instanceName. Timer1 is not one-shot, so if Stop throws, the timer
    ''' fires again a second later and retries.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Dim rsService As New ServiceController(instanceName)
        rsService.Stop()
    End Sub


#End Region

#Region "Scheduled events - Timers"

    ''' <summary>
    ''' Houskeeping functions - expiry, backups, synchronisation ...
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        ' Lets one tick run at a time. CompareExchange sets syncTimer2 to 1 only when it is 0 and
        ' returns the previous value, so a tick that finds 1 returns at once. System.Timers.Timer
        ' raises Elapsed on pool threads even while an earlier handler is still running, and the
        ' work below can outlast the interval. The Finally resets the flag on every exit path.
        If Interlocked.CompareExchange(RRdata.syncTimer2, 1, 0) = 1 Then Exit Sub
        Try

            ' A change of day of year marks the first tick after midnight. That tick only resets
            ' the daily flags and runs the once-a-day tasks; the ordinary work in the Else branch
            ' waits for the next tick. A year change is caught too, since day 365 or 366 becomes
            ' day 1.
            If RRdata.dayNumber <> Date.Now.DayOfYear Then

                ' Clearing these flags lets BackupData, DailyVacanciesToWeb and
                ' FTPCandidateDetails run again today, since each returns early while its own flag
                ' is set.
                RRdata.dbBackedUp = False
                RRdata.dayNumber = Date.Now.DayOfYear
                RRdata.websiteUpdated = False
                RRdata.sendRPMData = True
                RRdata.candidateSummariesSent = False

                RRdata.alClientList.Clear()
                ' The CV table is rebuilt from disk under a lock on the table itself, so code that
                ' locks RRdata.dtCVs before reading never sees it between Clear and reload.
                ' Unassigned CVs are loaded first, then assigned ones.
                SyncLock RRdata.dtCVs
                    RRdata.dtCVs.Clear()

                    SetUpCVTable(RRdata.RSFolder & "CVDatabase", False)
                    SetUpCVTable(RRdata.RSFolder & "CandidatesCVs", True)
                End SyncLock

                If RRdata.dsClientData.Tables("Services").Select("ServiceType = 25").Length > 0 Then interviewAlertPending = True

                CheckCompanyEmbargos()
                Dim expiryCheck As New ClearanceExpiry
                Dim geoData As New SetLatLong(RRdata.ConnectString)
                geoData.SetGeodata()
                If RRdata.statusDurationLog = True Then
                    Dim statuses As New StatusLogging(RRdata.ConnectString)
                End If

                ' Counts ServiceType 49 rows. The daily disk check runs only when such a row
                ' exists, whereas OnStart runs it once unconditionally.
                Dim serviceCount As Integer = RRdata.dsClientData.Tables("Services").Select().Count(Function(x As DataRow)
                                                                                                      Return CInt(x("ServiceType")) = 49
                                                                                                  End Function)
                If serviceCount > 0 Then
                    Dim diskSpace As New DiskSpaceCheck
                    diskSpace.DiskCheck()
                End If

                If RRdata.IsGarvato Then
                    Dim assignments As New AssignmentStatus(RRdata.ConnectString)
                    assignments.SetCandidateStatus()
                End If

            Else
                ' Ordinary ticks run each task in turn. BackupData, DailyVacanciesToWeb,
                ' FTPCandidateDetails and InterviewAlerts each return early once their own flag or
                ' time window says the work is done or not yet due, so most ticks do little.
                CheckGDPR()

                Dim sharpSpringRows() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType=45")
                ' The ServiceType 45 import runs only in business hours, passing the first such
                ' row's ConnectionString, LogonName and AuthorisationCode. Because And does not
                ' short-circuit, InBusinessHours is evaluated even when no row exists.
                If sharpSpringRows.Length > 0 And InBusinessHours() Then
                    Dim sharpspringImporter As New SharpSpring(RRdata.ConnectString)
                    sharpspringImporter.ImportCandidates(sharpSpringRows(0)("ConnectionString").ToString, sharpSpringRows(0)("LogonName").ToString, sharpSpringRows(0)("AuthorisationCode").ToString)
                End If

                If RRdata.notWorkingStatus = True Then
                    Dim notWorking As New SetNotWorkedStatus(RRdata.ConnectString)
                    notWorking.Run()
                End If

                BackupData()
                DailyVacanciesToWeb()
                If RRdata.IsGarvato Then FTPCandidateDetails()
                InterviewAlerts()

                'Contacts Export checking
                Dim dr1() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 41")
                If dr1.Length > 0 Then
                    RRdata.urlContactExport = dr1(0).Item("ConnectionString").ToString.Trim
                Else
                    RRdata.urlContactExport = ""
                End If
                If String.IsNullOrEmpty(RRdata.urlContactExport) = False Then
                    RRdata.EventLog1.WriteEntry("Amazon queue for Contact Export: " & RRdata.urlContactExport)
                    Dim expContacts As New ContactsExport(RRdata.ConnectString, RRdata.urlContactExport)
                    expContacts.ExportContacts()
                    expContacts.ExportBankDetails()
                    expContacts.ExportContracts()
                End If

                'Contacts Import checking
                Dim dr2() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 40")
                If dr2.Length > 0 Then
                    RRdata.urlContactImport = dr2(0).Item("ConnectionString").ToString.Trim
                Else
                    RRdata.urlContactImport = ""
                End If
                If String.IsNullOrEmpty(RRdata.urlContactImport) = False Then
                    RRdata.EventLog1.WriteEntry("Amazon queue for Contact Import: " & RRdata.urlContactImport)
                    Dim impContactsDirect As New ContactsImportDirect(RRdata.ConnectString)
                End If

                ' Site code and interval are re-read on every ordinary tick. Whenever ItemValue2
                ' parses as an integer, Interval is assigned again, using the new value if it is
                ' positive and the current one otherwise. Assigning Interval on a running
                ' System.Timers.Timer restarts the countdown, so the next tick comes one full
                ' interval after this tick's work ends.
                Dim itemReturn As Integer
                Dim svdr() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 0")
                If svdr.Length > 0 Then
                    thisSiteCode = svdr(0)("SiteCode").ToString
                    If Not svdr(0).IsNull("ItemValue2") Then
                        If Int32.TryParse(svdr(0)("ItemValue2").ToString, itemReturn) Then
                            If itemReturn > 0 Then
                                RRdata.Timer2Interval = itemReturn
                            End If
                            Timer2.Interval = 60000 * RRdata.Timer2Interval
                        End If
                    End If
                End If


            End If

            RRdata.syncTimer2 = 0

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Service1/Timer2 error - " & ex.ToString)
        Finally
            RRdata.syncTimer2 = 0
        End Try

    End Sub

    ''' <summary>
    ''' True from Monday to Friday, from 08:00 up to 18:59, because the hour test excludes only
    ''' hours below 8 and above 18. Example: 18:30 on a Tuesday is inside the window, and 19:05 is
    ''' outside it.
    ''' </summary>
    Private Function InBusinessHours() As Boolean
        If Date.Today.DayOfWeek = DayOfWeek.Saturday Or Date.Today.DayOfWeek = DayOfWeek.Sunday Then
            Return False
        End If

        If Now.Hour < 8 Or Now.Hour > 18 Then
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Runs the GDPR upload and deletion steps on weekdays between 08:00 and 19:59. They run on
    ''' every ordinary Timer2 tick in that window, not once a day, and need both a site code and
    ''' setting 178.
    ''' </summary>
    Private Sub CheckGDPR()
        If String.IsNullOrEmpty(thisSiteCode) Then Exit Sub
        If Not RRdata.gdprEnabled Then Exit Sub

        If Date.Today.DayOfWeek = DayOfWeek.Saturday Or Date.Today.DayOfWeek = DayOfWeek.Sunday Then Exit Sub

        '8am to 8pm only
        If Date.Now.TimeOfDay.Hours < 8 Or Date.Now.TimeOfDay.Hours > 19 Then Exit Sub
        RRdata.EventLog1.WriteEntry("GDPR Update")

        ' The upload step runs with the site code before any deletion. DeleteAttachments then
        ' yields the ids of contacts to delete, or Nothing, which ends the method; an empty list
        ' runs no deletions.
        Dim upload As New AzureTableInput(RRdata.ConnectString)
        upload.Run(thisSiteCode)
        Dim delAttachments As New DeleteAttachments(RRdata.ConnectString)
        Dim idList As List(Of String) = delAttachments.DeleteAttachmentRecords
        If idList Is Nothing Then Exit Sub

        Dim delEntity As New DeleteEntity(RRdata.ConnectString)
        For Each contactId As String In idList
            ' Each contact is deleted through DeleteEntity. Only a deletion that reports Deleted
            ' gets a fresh event key and a journal entry, so a contact that could not be deleted
            ' leaves no journal record.
            Dim delRec As DeleteRecord = delEntity.PerformDeletes("Contacts", contactId)
            If delRec.Deleted Then
                delRec.EventId = GetStringKey()
                delEntity.SetValueInJournal(delRec)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets up the CVs datatable and the CVs file watcher (which updates the CVs data table during operation)
    ''' Destroys all aspects of the timer after initialization
    ''' Associated message queues are set up
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Timer3_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer3.Elapsed
        ' With no CV table, the handler returns before the timer is disposed. Being one-shot,
        ' Timer3 does not fire again, so none of the setup below takes place in that run.
        If RRdata.dtCVs Is Nothing Then Exit Sub
        ' The table is filled from both folders before the file watcher is created. The timer is
        ' then disposed, since it is needed only once.
        SetUpCVTable(RRdata.RSFolder & "CVDatabase", False)
        SetUpCVTable(RRdata.RSFolder & "CandidatesCVs", True)
        RRdata.CVWatch = New RSFileWatcher()
        Timer3.Dispose()

        Try
            Dim dr() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType=21")
            If dr.Length > 0 Then
                RRdata.AlertMailer = New SMTPMailer 'such that several instances of this service can use the same alerts mailbox
                RRdata.AlertMailer.Name = dr(0)("Description").ToString
                RRdata.AlertMailer.EmailAddress = dr(0)("ConnectionString").ToString
                RRdata.AlertMailer.ServerIP = dr(0)("ServiceProvider").ToString
                RRdata.AlertMailer.Username = dr(0)("LogonName").ToString
                RRdata.AlertMailer.Password = dr(0)("Password").ToString
                RRdata.AlertMailer.Site = dr(0)("SiteCode").ToString
                RRdata.AlertMailer.SMTPSetup()
            End If

            Dim geoData As New SetLatLong(RRdata.ConnectString)
            geoData.SetGeodata()

            'Set up message queueing (done on a timer to allow service runs befor accepting imput from remoting)
            If RRdata.dsClientData.Tables("Services").Select("ServiceType=7").Length > 0 Then
                RRdata.MessageInput = New MSQIn
                RRdata.receiveViaMSMQ = True
                AddHandler RRdata.MessageInput.MessagingInputError, AddressOf OnMSQInError
            End If

            If RRdata.dsClientData.Tables("Services").Select("ServiceType=8").Length > 0 Then
                RRdata.MessageOutput = New MSQOut
                RRdata.sendViaMSMQ = True
                AddHandler RRdata.MessageOutput.MessagingOutputError, AddressOf OnMSQOutError
            End If

            If RRdata.dsClientData.Tables("Services").Select("ServiceType=16").Length > 0 Then
                RRdata.sendCommandMSMQ = True
                If RRdata.sendViaMSMQ = False Then
                    RRdata.MessageOutput = New MSQOut
                    AddHandler RRdata.MessageOutput.MessagingOutputError, AddressOf OnMSQOutError
                End If
            End If
        Catch ex As Exception
            ' On failure the queue and mailer objects are set back to Nothing, while the Boolean
            ' flags set before the failure keep their values.
            RRdata.EventLog1.WriteEntry("Services1/Message Queueing Setup Error" & ex.ToString)
            RRdata.MessageInput = Nothing
            RRdata.MessageOutput = Nothing
            RRdata.AlertMailer = Nothing
        End Try

    End Sub

    Private Sub Timer4_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer4.Elapsed
        ' Outside weekdays 08:00–19:59 the tick returns without touching the timer, so it keeps
        ' firing at its current interval, which is 30 minutes at first. Inside the window the
        ' timer is stopped and restarted with the ServiceType 15 interval before the upload runs,
        ' so the next tick is counted from before the upload.
        If Date.Today.DayOfWeek = DayOfWeek.Saturday Or Date.Today.DayOfWeek = DayOfWeek.Sunday Then Exit Sub

        '8am to 8pm only
        If Date.Now.TimeOfDay.Hours < 8 Or Date.Now.TimeOfDay.Hours > 19 Then Exit Sub

        Timer4.Stop()

        ' Examine the service controls
        Dim drv() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType = 15")
        If drv.Length > 0 Then
            Dim durationHrs As Integer = 2
            If IsNumeric(drv(0)("ItemValue1").ToString) Then
                ' ItemValue1 is read in hours, limited to 1–24 with 2 as the default: 4 gives
                ' 14400000 ms, and 0 or 30 gives 2 hours. If the row has been removed, the timer
                ' stays stopped and this upload is the last one.
                durationHrs = CInt(drv(0)("ItemValue1").ToString)
            End If
            If durationHrs <= 0 Or durationHrs > 24 Then durationHrs = 2
            Timer4.Interval = 1000 * 60 * 60 * durationHrs
            Timer4.Start()
            Timer4.Enabled = True
        End If

        PeriodicVacanciesToWeb()

    End Sub

#End Region

#Region "RPM and Monster XML posting from backupdata"

    Private Sub SendToRPM()

        Dim rpm As New RPMUpdate(RRdata.ConnectString)
        rpm.Send()

    End Sub

#End Region

#Region "Green Pelican XML posting from BackupData"

    Private Sub GreenPelicanQueuing()


    End Sub

    ''' <summary>
    ''' Sends each file in the Vacancies\Timesheets folder as a timesheet message and deletes it
    ''' only after SendMessage returns. A failure therefore stops the loop, leaving the current file
    ''' and later ones on disk for the next call. A missing folder or an empty one does nothing.
    ''' </summary>
    Private Sub ExportTimesheets(ByVal gp As GPUpdate)
        Dim myPath As String = RRdata.RSFolder & "Vacancies\Timesheets"
        If Directory.Exists(myPath) = False Then Exit Sub

        Dim sr As StreamReader = Nothing
        Dim jobsAsString As String
        Try
            Dim fileList As String() = Directory.GetFiles(myPath)
            If fileList.Length = 0 Then Exit Sub
            For Each f As String In fileList
                sr = New StreamReader(f)
                jobsAsString = sr.ReadToEnd()
                sr.Close()
                sr.Dispose()

                gp.SendMessage(jobsAsString, "timesheet")

                File.Delete(f)
            Next

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GP-ExportTimesheets " & ex.ToString)
            If sr IsNot Nothing Then

                sr.Close()
                sr.Dispose()
            End If
        End Try
    End Sub

    Private Sub ExportClients(ByVal gp As GPUpdate)
        Dim dataString As New Text.StringBuilder
        ' Clone copies only the schema, so the rows loaded below land in a table shaped like the
        ' subset dataset's Contacts.
        Dim dtClients As DataTable = RRdata.dsSubSet.Tables("Contacts").Clone

        Dim addressData As DataTable = RRdata.dsSubSet.Tables("Addresses").Clone

        Dim clientAddress1 As String
        Dim clientAddress2 As String
        Dim clientAddress3 As String
        Dim clientAddress4 As String
        Dim clientAddress5 As String

        Dim backOfficeRef As String
        Dim invoiceMailAdd As String
        Dim vatNumber As String
        Dim accountsTelNo As String
        Dim vatExempt As Boolean
        Dim dtTerms As DataTable
        Dim invoiceMethod As String
        Dim invoiceType As String

        Try
            Using conn As New SqlConnection(RRdata.ConnectString)
                conn.Open()

                ' At most 20 client contacts (Descriptor 1) flagged for export are read per call.
                Dim sda As New SqlDataAdapter("Select Top 20 * From Contacts Where Descriptor=1 AND Export='True'", conn)
                sda.Fill(dtClients)
                sda.Dispose()

                Dim cmd As New SqlCommand("", conn)

                For Each ddr As DataRow In dtClients.Rows

                Next

                cmd.Dispose()
                conn.Close()
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in ExportClients " & ex.ToString)
        End Try

        ' With no clients, nothing is sent; this includes the case where the first query failed.
        If dtClients.Rows.Count = 0 Then Exit Sub

        dataString.Append("<clients>")
        backOfficeRef = "" 'Client
        invoiceMailAdd = ""
        vatNumber = ""
        accountsTelNo = ""
        vatExempt = False
        dtTerms = New DataTable
        invoiceMethod = ""
        invoiceType = ""
        Using conn As New SqlConnection(RRdata.ConnectString)
            conn.Open()
            For Each dr As DataRow In dtClients.Rows
                addressData.Clear()
                Dim sda As New SqlDataAdapter("Select * From Addresses Where ContactId=@contactId", conn)
                sda.SelectCommand.Parameters.AddWithValue("@contactId", dr(0).ToString)
                sda.Fill(addressData)
                sda.Dispose()
                ' For each client, VAT exemption starts as True and the VAT number, invoice method
                ' and type start empty. They change only when a ClientTerms row exists and the
                ' filled table has an AccountsTelNo column. A NULL VATExempt keeps the exemption,
                ' and an exempt client always has its VAT number blanked.
                vatExempt = True
                vatNumber = ""
                invoiceMethod = ""
                invoiceType = ""

                dtTerms.Clear()
                Dim adpT As New SqlDataAdapter("SELECT * FROM ClientTerms WHERE ContactId = @contactId", conn)
                adpT.SelectCommand.Parameters.AddWithValue("@contactId", dr(0).ToString)
                ' MissingSchemaAction.Add lets the empty dtTerms take its columns from the first
                ' Fill; later Clear calls keep those columns.
                adpT.MissingSchemaAction = MissingSchemaAction.Add
                adpT.Fill(dtTerms)
                adpT.Dispose()
                If dtTerms.Rows.Count > 0 And dtTerms.Columns.Contains("AccountsTelNo") Then
                    If dtTerms.Rows(0).IsNull("VATExempt") Then
                        vatExempt = True
                    Else
                        vatExempt = CBool(dtTerms.Rows(0)("VATExempt"))
                    End If
                    vatNumber = dtTerms.Rows(0)("VATNo").ToString
                    If vatExempt Then vatNumber = ""

                    invoiceMethod = dtTerms.Rows(0)("InvoiceMethod").ToString
                    invoiceType = dtTerms.Rows(0)("InvoiceType").ToString
                    backOfficeRef = dtTerms.Rows(0)("BackOfficeRef").ToString
                    invoiceMailAdd = dtTerms.Rows(0)("InvoiceEmailAddress").ToString

                    accountsTelNo = dtTerms.Rows(0)("AccountsTelNo").ToString
                End If

                ' The first Addresses row supplies the location address. When the terms gave no
                ' back-office reference, that row's Department becomes the reference. With no
                ' address row, the contact's own address columns are used.
                If addressData.Rows.Count > 0 Then
                    clientAddress1 = addressData.Rows(0)("Address1").ToString
                    clientAddress2 = addressData.Rows(0)("Address2").ToString
                    clientAddress3 = addressData.Rows(0)("Address3").ToString
                    clientAddress4 = addressData.Rows(0)("City").ToString
                    clientAddress5 = addressData.Rows(0)("Postcode").ToString
                    If String.IsNullOrEmpty(backOfficeRef) Then backOfficeRef = addressData.Rows(0)("Department").ToString

                Else
                    clientAddress1 = dr("Address1").ToString
                    clientAddress2 = dr("Address2").ToString
                    clientAddress3 = dr("Address3").ToString
                    clientAddress4 = dr("City").ToString
                    clientAddress5 = dr("Postcode").ToString
                End If
                Dim element As New XElement(XName.Get("client", ""))

                element.Add(New XElement(XName.Get("ClientReferenceNo", ""), dr(0).ToString))
                element.Add(New XElement(XName.Get("ClientBoReference", ""), backOfficeRef))
                element.Add(New XElement(XName.Get("LegalEntityName", ""), dr("Company").ToString))
                element.Add(New XElement(XName.Get("ContactName", ""), dr("DisplayName").ToString))
                element.Add(New XElement(XName.Get("Email", ""), dr("Email").ToString))
                element.Add(New XElement(XName.Get("InvoiceType", ""), invoiceType))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine1", ""), dr("Address1").ToString))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine2", ""), dr("Address2").ToString))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine3", ""), dr("Address3").ToString))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine4", ""), dr("City").ToString))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine5", ""), dr("Postcode").ToString))
                element.Add(New XElement(XName.Get("HeadOfficeAddressLine6", ""), "United Kingdom"))
                element.Add(New XElement(XName.Get("VatNumber", ""), vatNumber))

                ' LocationReference is LOC plus the contact id with hyphens removed, so an id of
                ' 123-45 gives LOC12345. The same value is written in the Location element so the
                ' two refer to each other, and ExportBookings builds it from ClientId in the same
                ' way.
                element.Add(New XElement(XName.Get("Contact", ""),
                                   New XElement(XName.Get("ContactReference", ""), dr(0).ToString),
                                   New XElement(XName.Get("ContactFirstName", ""), dr("FirstName").ToString),
                                   New XElement(XName.Get("ContactLastName", ""), dr("LastName").ToString),
                                   New XElement(XName.Get("ClientReferenceNo", ""), dr(0).ToString),
                                   New XElement(XName.Get("LocationReference", ""), "LOC" & dr(0).ToString.Replace("-", "")),
                                   New XElement(XName.Get("ContactEmail", ""), invoiceMailAdd),
                                   New XElement(XName.Get("ContactCCEmail", ""), invoiceMailAdd),
                                   New XElement(XName.Get("ContactTelWork", ""), dr("WorkTel").ToString),
                                   New XElement(XName.Get("ContactEmailNo", ""), accountsTelNo),
                                   New XElement(XName.Get("ContactFaxNo", ""), dr("Fax").ToString),
                                   New XElement(XName.Get("ContactOkToEmail", ""), invoiceMethod)))

                element.Add(New XElement(XName.Get("Location", ""),
                                   New XElement(XName.Get("LocationReference", ""), "LOC" & dr(0).ToString.Replace("-", "")),
                                   New XElement(XName.Get("LocationName", ""), dr("Location").ToString),
                                   New XElement(XName.Get("ClientReferenceNo", ""), dr(0).ToString),
                                   New XElement(XName.Get("BillingName", ""), dr("Company").ToString),
                                   New XElement(XName.Get("InvoicingMethod", ""), invoiceMethod),
                                   New XElement(XName.Get("ChargeCurrency", ""), "GBP"),
                                   New XElement(XName.Get("AddressLine1", ""), clientAddress1),
                                   New XElement(XName.Get("AddressLine2", ""), clientAddress2),
                                   New XElement(XName.Get("AddressLine3", ""), clientAddress3),
                                   New XElement(XName.Get("AddressLine4", ""), clientAddress4),
                                   New XElement(XName.Get("AddressLine5", ""), clientAddress5),
                                   New XElement(XName.Get("AddressLine6", ""), "United Kingdom")))


                dataString.Append(element.ToString)
            Next
            conn.Close()
        End Using
        dtClients.Dispose()

        ' Every client element sits inside one clients root, and the whole batch goes out as a
        ' single client message.
        dataString.Append("</clients>")
        gp.SendMessage(dataString.ToString, "client")

    End Sub

    ''' <summary>
    ''' Builds one Candidate element per exported candidate, up to 20, and sends them as a single
    ''' message. Trading details depend on a pay type derived from the umbrella company. A named
    ''' umbrella takes its reference from the Types table, while limited-company and PAYE candidates
    ''' take bank, contractor and address details from their own records.
    ''' </summary>
    Private Sub ExportCandidates(ByVal gp As GPUpdate)

        Dim dataString As New Text.StringBuilder

        Dim dtCandidates As New DataTable
        Dim dtContractors As New DataTable
        Dim dtBD As DataTable = RRdata.dsSubSet.Tables("BankDetails").Clone
        Dim dtADD As New DataTable

        Dim canSQL As String = "SELECT Top 20 Contacts.ContactId, Contacts.FirstName, Contacts.LastName, Contacts.DisplayName, Contacts.JobTitle, Contacts.Company, Contacts.Sector, " &
                                "Contacts.Email, Contacts.MobileTel, Contacts.HomeTel, " &
                                " Contacts.Address1, Contacts.Address2, Contacts.Address3, Contacts.City, Contacts.Location, Contacts.PostCode, Contacts.IsMaleGender, Candidates.DoB, Candidates.NINumber, " &
                                "Contacts.Address1, Contacts.Address2, Contacts.Address3, Contacts.City, Contacts.Location, Contacts.PostCode, Contacts.IsMaleGender, Candidates.DoB, Candidates.NINumber,Candidates.UmbrellaCompany, Candidates.CSCSNo, Candidates.PayRollNo " &
                                "From Contacts INNER JOIN  Candidates ON Contacts.ContactId = Candidates.ContactId Where Contacts.Descriptor=2 AND Export = 'True'"

        Dim sqlCont1 As String = "Select CompanyName, CompanyRegNo, CompanyVATNo, CompanyEmail From Contractors Where ContactId=@contactId"
        Dim sqlAdd As String = "Select Address1, Address2, Address3, City, Postcode From Addresses where ContactId=@contactId"

        Using conncand As New SqlConnection(RRdata.ConnectString)
            conncand.Open()
            Dim sdaCand As New SqlDataAdapter(canSQL, conncand)
            sdaCand.MissingSchemaAction = MissingSchemaAction.Add
            sdaCand.Fill(dtCandidates)
            sdaCand.Dispose()

            ' Bank details are joined on BankDetailsId equal to ContactId for every exported
            ' candidate, not only the 20 fetched above. Each candidate later takes the first row
            ' whose first column is its id.
            Dim cBankSQL As String = "Select BankDetails.* " &
                 "FROM Contacts INNER JOIN  BankDetails ON Contacts.ContactId = BankDetails.BankDetailsId Where Contacts.Export='True' AND Descriptor=2 "

            Dim sdaBanks As New SqlDataAdapter(cBankSQL, conncand)
            sdaBanks.Fill(dtBD)
            sdaBanks.Dispose()

            Dim cmd As New SqlCommand("", conncand)
            Dim sqlCmd As String = "Update Contacts Set Export='False' where ContactId=@contactId"
            ' Export is set to False for the fetched candidates before the XML is built and sent.
            For Each dr As DataRow In dtCandidates.Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@contactId", dr("ContactId").ToString)
                cmd.CommandText = sqlCmd
                cmd.ExecuteNonQuery()
            Next
            cmd.Dispose()

            conncand.Close()
        End Using

        If dtCandidates.Rows.Count = 0 Then Exit Sub

        Dim dob As String = ""
        Dim dobDate As Date
        dataString.Append("<Candidates>")
        For Each dr As DataRow In dtCandidates.Rows

            ' DoB is written as dd MMM yyyy in the current culture, or left empty when it is NULL
            ' or cannot be parsed.
            If Not dr.IsNull("DoB") AndAlso Date.TryParse(dr("DoB").ToString, dobDate) Then
                dob = dobDate.ToString("dd MMM yyyy")
            Else
                dob = ""
            End If

            ' Sex defaults to Male and becomes Female only when IsMaleGender holds False; a NULL
            ' stays Male.
            Dim sex As String = "Male"
            If Not dr.IsNull("IsMaleGender") Then
                If Not CBool(dr("IsMaleGender")) Then
                    sex = "Female"
                End If
            End If

            ' Pay type: an UmbrellaCompany of paye in any case gives APY, any other umbrella name
            ' gives ULC, and no umbrella gives ALC.
            Dim pType As String = ""
            If String.IsNullOrEmpty(dr("UmbrellaCompany").ToString) = False Then
                If String.Equals(dr("UmbrellaCompany").ToString.ToLower, "paye") Then
                    pType = "APY"
                Else
                    pType = "ULC"
                End If
            Else
                If dr("Company").ToString.ToLower.Contains("ltd") Or dr("Company").ToString.ToLower.Contains("limit") Then
                    pType = "ALC"
                Else
                    pType = "ALC"
                End If
            End If

            Dim umbo As String = ""
            Dim umboRef As String = ""


            ' A ULC candidate's umbrella reference is the first column of the first Types row
            ' whose TypeValue equals the umbrella name exactly, case included; with no match it
            ' stays empty. ALC and APY candidates trade under their Company value unless a
            ' Contractors row overrides it below.
            If pType = "ULC" Then
                umbo = dr("UmbrellaCompany").ToString
                For Each drt As DataRow In RRdata.dsClientData.Tables("Types").Rows
                    If String.Equals(umbo, drt("TypeValue").ToString) Then
                        umboRef = drt(0).ToString
                        Exit For
                    End If
                Next
            ElseIf pType = "ALC" Or pType = "APY" Then
                umbo = dr("Company").ToString
                umboRef = ""
            End If

            Dim bn As String = ""
            Dim an As String = ""
            Dim accountNo As String = ""
            Dim sortCode As String = ""
            Dim swiftCode As String = ""

            Dim coRegNo As String = ""
            Dim coVatNo As String = ""
            Dim coEmail As String = dr("Email").ToString
            Dim coAdd1 As String = ""
            Dim coAdd2 As String = ""
            Dim coAdd3 As String = ""
            Dim coCity As String = ""
            Dim coPostCode As String = ""

            If String.Equals(pType, "ALC") Or String.Equals(pType, "APY") Then
                For Each drBD As DataRow In dtBD.Rows
                    If String.Equals(drBD(0).ToString, dr("ContactId").ToString) Then
                        bn = drBD("BankName").ToString
                        an = drBD("AccountName").ToString
                        accountNo = drBD("AccountNo").ToString
                        sortCode = drBD("SortCode").ToString
                        swiftCode = drBD("SwiftAddress").ToString
                        Exit For
                    End If
                Next
                ' Opens one connection per ALC or APY candidate. The Contractors and Addresses
                ' tables are reused and cleared each time, taking their schema from the first
                ' Fill. The first row of each supplies the company name, registration number, VAT
                ' number and remittance email, and the trading address.
                Using connContr As New SqlConnection(RRdata.ConnectString)
                    dtContractors.Clear()

                    connContr.Open()

                    Dim sdac1 As New SqlDataAdapter(sqlCont1, connContr)
                    sdac1.SelectCommand.Parameters.AddWithValue("@contactId", dr(0).ToString)
                    sdac1.MissingSchemaAction = MissingSchemaAction.Add
                    sdac1.Fill(dtContractors)
                    sdac1.Dispose()
                    If dtContractors.Rows.Count > 0 Then
                        umbo = dtContractors.Rows(0)("CompanyName").ToString
                        coRegNo = dtContractors.Rows(0)("CompanyRegNo").ToString
                        coVatNo = dtContractors.Rows(0)("CompanyVATNo").ToString
                        coEmail = dtContractors.Rows(0)("CompanyEmail").ToString
                    End If


                    dtADD.Clear()
                    Dim sdaAdd As New SqlDataAdapter(sqlAdd, connContr)
                    sdaAdd.SelectCommand.Parameters.AddWithValue("@contactId", dr(0).ToString)
                    sdaAdd.MissingSchemaAction = MissingSchemaAction.Add
                    sdaAdd.Fill(dtADD)
                    sdaAdd.Dispose()
                    If dtADD.Rows.Count > 0 Then
                        coAdd1 = dtADD(0)("Address1").ToString
                        coAdd2 = dtADD(0)("Address2").ToString
                        coAdd3 = dtADD(0)("Address3").ToString
                        coCity = dtADD(0)("City").ToString
                        coPostCode = dtADD(0)("Postcode").ToString
                    End If
                    connContr.Close()
                End Using
            End If

            Dim element As New XElement(XName.Get("Candidate", ""))

            element.Add(New XElement(XName.Get("CandidateReference", ""), dr("ContactId").ToString))
            element.Add(New XElement(XName.Get("BackOfficeReference", ""), dr("CSCSNo").ToString))
            element.Add(New XElement(XName.Get("FirstName", ""), dr("FirstName").ToString))
            element.Add(New XElement(XName.Get("LastName", ""), dr("LastName").ToString))
            element.Add(New XElement(XName.Get("Sex", ""), sex))
            element.Add(New XElement(XName.Get("Type", ""), pType))
            element.Add(New XElement(XName.Get("TelHome", ""), dr("HomeTel").ToString))
            element.Add(New XElement(XName.Get("MobileTel", ""), dr("MobileTel").ToString))
            element.Add(New XElement(XName.Get("Email", ""), dr("Email").ToString))
            element.Add(New XElement(XName.Get("DateOfBirth", ""), dob))
            element.Add(New XElement(XName.Get("PayType", ""), "BACS"))
            element.Add(New XElement(XName.Get("HomeAddressLine1", ""), dr("Address1").ToString))
            element.Add(New XElement(XName.Get("HomeAddressLine2", ""), dr("Address2").ToString))
            element.Add(New XElement(XName.Get("HomeAddressLine3", ""), dr("Address3").ToString))
            element.Add(New XElement(XName.Get("HomeAddressLine4", ""), ""))
            element.Add(New XElement(XName.Get("HomeAddressLine5", ""), dr("Postcode").ToString))
            element.Add(New XElement(XName.Get("HomeAddressLine6", ""), dr("City").ToString))

            element.Add(New XElement(XName.Get("BankName", ""), bn))
            element.Add(New XElement(XName.Get("AccountName", ""), an))
            element.Add(New XElement(XName.Get("AccountNumber", ""), accountNo))
            element.Add(New XElement(XName.Get("SortCode", ""), sortCode))
            element.Add(New XElement(XName.Get("SwiftCode", ""), swiftCode))

            element.Add(New XElement(XName.Get("TradingName", ""), umbo))
            element.Add(New XElement(XName.Get("VATNumber", ""), coVatNo))
            element.Add(New XElement(XName.Get("LtdCoRegisteredNo", ""), coRegNo))
            element.Add(New XElement(XName.Get("RemittanceEmail", ""), coEmail))
            element.Add(New XElement(XName.Get("TradingAddressLine1", ""), coAdd1))
            element.Add(New XElement(XName.Get("TradingAddressLine2", ""), coAdd2))
            element.Add(New XElement(XName.Get("TradingAddressLine3", ""), coAdd3))
            element.Add(New XElement(XName.Get("TradingAddressLine4", ""), coCity))
            element.Add(New XElement(XName.Get("TradingAddressLine5", ""), coPostCode))
            element.Add(New XElement(XName.Get("TradingAddressLine6", ""), ""))

            element.Add(New XElement(XName.Get("PayrollNo", ""), dr("PayRollNo").ToString))
            element.Add(New XElement(XName.Get("NINumber", ""), dr("NINumber").ToString))

            element.Add(New XElement(XName.Get("UmbrellaReference", ""), umboRef))

            dataString.Append(element.ToString)
        Next
        dataString.Append("</Candidates>")
        gp.SendMessage(dataString.ToString, "Candidate")

        dtBD.Dispose()
        dtCandidates.Dispose()
    End Sub

    ''' <summary>
    ''' Exports up to 20 primary contracts flagged for export, each with up to five child contracts
    ''' as extra rate slots; a child is a contract whose ParentContract is the primary's ContractId.
    ''' All of them go out as one placement message, and the Export flag is then cleared in the
    ''' database.
    ''' </summary>
    Private Sub ExportBookings(ByVal gp As GPUpdate)

        Dim sqlStatic As String = "Select Top 20 ContractId, CompanyName, CompanyId, Description, OperativeId, ClientId, Location, PurchaseRef, StartDate, EndDate, UserId, Username, PayRate, ChargeRate, Shift, Export, ParentContract, PayPlan, CandidateProvider, SiteName, VATExempt From Contracts2 Where Export ='True' AND (ParentContract is null OR ParentContract ='') "
        Dim sqlSecondary As String = "Select ContractId, CompanyName, CompanyId, Description, OperativeId, ClientId, Location, PurchaseRef, StartDate, EndDate, UserId, Username, PayRate, ChargeRate, Shift, Export, ParentContract, PayPlan, CandidateProvider, SiteName, VATExempt From Contracts2 Where Export ='True' AND (ParentContract is not null AND ParentContract <>'')"

        Dim dtBookings As New DataTable
        Dim dtSecondaryBookings As New DataTable
        Dim dtRates As New DataTable
        Dim dataString As New Text.StringBuilder

        Dim secView As DataView = Nothing
        Dim secList As New List(Of SecondaryContract)

        Dim userId As String
        Dim vatApplies As String

        Try
            Using conn As New SqlConnection(RRdata.ConnectString)
                conn.Open()
                Dim sdaContracts As New SqlDataAdapter(sqlStatic, conn)
                sdaContracts.MissingSchemaAction = MissingSchemaAction.Add
                sdaContracts.Fill(dtBookings)
                sdaContracts.Dispose()

                ' No primary contracts means nothing to send; Exit Sub inside Using still closes
                ' the connection.
                If dtBookings.Rows.Count = 0 Then Exit Sub

                Dim sdaSecondaryContracts As New SqlDataAdapter(sqlSecondary, conn)
                sdaSecondaryContracts.MissingSchemaAction = MissingSchemaAction.Add
                sdaSecondaryContracts.Fill(dtSecondaryBookings)
                sdaSecondaryContracts.Dispose()

                Dim sdaRates As New SqlDataAdapter("Select RateId, RegDate, Role From Rates", conn)
                sdaRates.MissingSchemaAction = MissingSchemaAction.Add
                sdaRates.Fill(dtRates)
                sdaRates.Dispose()

                conn.Close()
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in Export Bookings " & ex.ToString)
            Exit Sub
        End Try

        secView = New DataView(dtSecondaryBookings)

        dataString.Append("<Placements>")
        userId = ""
        For Each ddr As DataRow In dtBookings.Rows
            ' ApplyVAT is True unless VATExempt holds True; NULL counts as not exempt.
            vatApplies = "True"
            If ddr.IsNull("VATExempt") Then
                vatApplies = "True"
            Else
                If CBool(ddr("VATExempt")) Then
                    vatApplies = "False"
                End If
            End If
            ' The primary rate's start date and comment come from the Rates row whose id is the
            ' contract's CandidateProvider.
            Dim primaryRateStart As Date = RateStart(dtRates, ddr("CandidateProvider").ToString)
            Dim primaryRateComment As String = RateComment(dtRates, ddr("CandidateProvider").ToString)

            Dim rateInterval As String = PayPlan(CInt(ddr("PayPlan")))

            ' When the contract has no UserId, the owner id is taken from the first Users row
            ' whose Username equals the contract's Username.
            If String.IsNullOrEmpty(ddr("UserId").ToString) Then
                For Each usr As DataRow In RRdata.dsClientData.Tables("Users").Rows
                    If Object.Equals(ddr("Username").ToString, usr("Username")) Then
                        userId = usr("UserId").ToString
                        Exit For
                    End If
                Next
            Else
                userId = ddr("UserId").ToString
            End If

            secList.Clear()

            Try
                ' Five placeholder entries, built from empty strings and zero rates, fill slots 2
                ' to 6. Every Placement therefore carries all six rate groups whether or not
                ' children exist.
                For i As Integer = 0 To 4
                    secList.Add(New SecondaryContract("", 0, 0, ""))

                Next

                ' The view is filtered to this contract's children. The first five are copied into
                ' the slots in view order, and each copied child has its Export set to False in
                ' memory. Children beyond five keep True and so are not marked in the database
                ' afterwards.
                secView.RowFilter = String.Format("ParentContract='{0}'", ddr("ContractId").ToString)
                Dim cntr As Integer = 0
                For Each dr As DataRowView In secView
                    dr("Export") = False
                    dr.EndEdit()
                    secList(cntr).RateStart = RateStart(dtRates, dr("CandidateProvider").ToString).ToString("yyyyMMdd")
                    secList(cntr).PayRate = CDec(dr("PayRate"))
                    secList(cntr).ChargeRate = CDec(dr("ChargeRate"))
                    secList(cntr).Shift = dr("Shift").ToString
                    secList(cntr).RateInterval = PayPlan(CInt(dr("PayPlan")))
                    secList(cntr).RateComment = RateComment(dtRates, dr("CandidateProvider").ToString)
                    cntr += 1
                    If cntr = 5 Then Exit For
                Next
                ' A missing EndDate becomes six months from today, in memory only.
                If ddr.IsNull("EndDate") Then ddr("EndDate") = Date.Today.AddMonths(6)

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("GP Secondary " & ex.ToString)
            End Try

            ' If a contract's element fails to build, the error is logged and that contract is
            ' left out of the message. The final loop still marks every fetched primary contract
            ' as exported.
            Try

                Dim element As New XElement(XName.Get("Placement", ""))

                element.Add(New XElement(XName.Get("Reference", ""), ddr("ContractId").ToString))
                element.Add(New XElement(XName.Get("PlacementType", ""), "Contract"))
                element.Add(New XElement(XName.Get("JobNumber", ""), ddr("ContractId").ToString))
                element.Add(New XElement(XName.Get("JobTitle", ""), ddr("Description").ToString))
                element.Add(New XElement(XName.Get("CandidateReference", ""), ddr("OperativeId").ToString))
                element.Add(New XElement(XName.Get("ClientReference", ""), ddr("ClientId").ToString))
                element.Add(New XElement(XName.Get("LocationReference", ""), "LOC" & ddr("ClientId").ToString.Replace("-", "")))
                element.Add(New XElement(XName.Get("ContactReference", ""), ddr("ClientId").ToString))
                element.Add(New XElement(XName.Get("PurchaseOrderReference", ""), ddr("PurchaseRef").ToString))
                element.Add(New XElement(XName.Get("PayCurrency", ""), "GBP"))
                element.Add(New XElement(XName.Get("ChargeCurrency", ""), "GBP"))
                element.Add(New XElement(XName.Get("StartDate", ""), CDate(ddr("StartDate")).ToString("yyyyMMdd")))
                element.Add(New XElement(XName.Get("EndDate", ""), CDate(ddr("EndDate")).ToString("yyyyMMdd")))
                element.Add(New XElement(XName.Get("TimesheetInterval", ""), "Weekly"))
                element.Add(New XElement(XName.Get("Salary", ""), "0.00"))
                element.Add(New XElement(XName.Get("FeeAmount", ""), "0.00"))
                element.Add(New XElement(XName.Get("FeePercentage", ""), "0.00"))
                element.Add(New XElement(XName.Get("PlacementOwnerUserId1", ""), userId))
                element.Add(New XElement(XName.Get("PlacementOwnerLongName1", ""), ddr("Username").ToString))
                element.Add(New XElement(XName.Get("ApplyVAT", ""), vatApplies))
                ' Rates are written with two decimals, so 12.5 becomes 12.50.
                element.Add(New XElement(XName.Get("PayRate1", ""), CDec(ddr("PayRate")).ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate1", ""), CDec(ddr("ChargeRate")).ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName1", ""), ddr("Shift").ToString))
                element.Add(New XElement(XName.Get("RateInterval1", ""), rateInterval))
                element.Add(New XElement(XName.Get("RateStart1", ""), primaryRateStart.ToString("yyyyMMdd")))
                element.Add(New XElement(XName.Get("RateComment1", ""), primaryRateComment))

                element.Add(New XElement(XName.Get("PayRate2", ""), secList(0).PayRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate2", ""), secList(0).ChargeRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName2", ""), secList(0).Shift))
                element.Add(New XElement(XName.Get("RateInterval2", ""), secList(0).RateInterval))
                element.Add(New XElement(XName.Get("RateStart2", ""), secList(0).RateStart))
                element.Add(New XElement(XName.Get("RateComment2", ""), secList(0).RateComment.ToString))

                element.Add(New XElement(XName.Get("PayRate3", ""), secList(1).PayRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate3", ""), secList(1).ChargeRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName3", ""), secList(1).Shift))
                element.Add(New XElement(XName.Get("RateInterval3", ""), secList(1).RateInterval))
                element.Add(New XElement(XName.Get("RateStart3", ""), secList(1).RateStart))
                element.Add(New XElement(XName.Get("RateComment3", ""), secList(1).RateComment.ToString))

                element.Add(New XElement(XName.Get("PayRate4", ""), secList(2).PayRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate4", ""), secList(2).ChargeRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName4", ""), secList(2).Shift))
                element.Add(New XElement(XName.Get("RateInterval4", ""), secList(2).RateInterval))
                element.Add(New XElement(XName.Get("RateStart4", ""), secList(2).RateStart))
                element.Add(New XElement(XName.Get("RateComment4", ""), secList(2).RateComment.ToString))

                element.Add(New XElement(XName.Get("PayRate5", ""), secList(3).PayRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate5", ""), secList(3).ChargeRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName5", ""), secList(3).Shift))
                element.Add(New XElement(XName.Get("RateInterval5", ""), secList(3).RateInterval))
                element.Add(New XElement(XName.Get("RateStart5", ""), secList(3).RateStart))
                element.Add(New XElement(XName.Get("RateComment5", ""), secList(3).RateComment.ToString))

                element.Add(New XElement(XName.Get("PayRate6", ""), secList(4).PayRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("ChargeRate6", ""), secList(4).ChargeRate.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-UK"))))
                element.Add(New XElement(XName.Get("RateTypeName6", ""), secList(4).Shift))
                element.Add(New XElement(XName.Get("RateInterval6", ""), secList(4).RateInterval))
                element.Add(New XElement(XName.Get("RateStart6", ""), secList(4).RateStart))
                element.Add(New XElement(XName.Get("RateComment6", ""), secList(4).RateComment.ToString))

                element.Add(New XElement(XName.Get("DivisionId", ""), ddr("CompanyId").ToString))
                element.Add(New XElement(XName.Get("Division", ""), ddr("CompanyName").ToString))
                element.Add(New XElement(XName.Get("DepartmentId", "")))
                element.Add(New XElement(XName.Get("Department", "")))
                element.Add(New XElement(XName.Get("PlacementNotes", ""), ddr("SiteName").ToString))

                dataString.Append(element.ToString)
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("GP XML " & ex.ToString)
            End Try
        Next

        dtRates.Dispose()
        secView.Dispose()

        dtSecondaryBookings.Dispose()
        secView.Dispose()

        dataString.Append("</Placements>")
        gp.SendMessage(dataString.ToString, "placement")

        'Mark as exported
        Using db As New SqlConnection(RRdata.ConnectString)
            db.Open()
            Dim cmd As New SqlCommand("", db)
            Dim cmdText As String = "Update Contracts2 Set Export='False' where ContractId=@contractId"
            ' A child contract is marked exported only when its in-memory Export is False, which
            ' holds for those copied into a slot above. Primary contracts are all marked.
            For Each dr As DataRow In dtSecondaryBookings.Rows
                If dr.IsNull("Export") Then Continue For
                If CBool(dr("Export")) Then Continue For
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@contractId", dr("ContractId").ToString)
                cmd.CommandText = cmdText
                cmd.ExecuteNonQuery()
            Next
            For Each dr As DataRow In dtBookings.Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@contractId", dr("ContractId").ToString)
                cmd.CommandText = cmdText
                cmd.ExecuteNonQuery()
            Next

            cmd.Dispose()

            db.Close()
        End Using
        dtBookings.Dispose()
        dtSecondaryBookings.Dispose()
    End Sub

    ''' <summary>
    ''' Maps the PayPlan code to a rate interval: 2 gives Month, while 0, 1 and any other value give
    ''' Hour, so 3 also gives Hour.
    ''' </summary>
    Private Function PayPlan(ByVal value As Integer) As String
        Const DEFAULT_VALUE As String = "Hour"
        Select Case value
            Case 0
                Return DEFAULT_VALUE
            Case 1
                Return "Hour"
            Case 2
                Return "Month"
        End Select
        Return DEFAULT_VALUE
    End Function

    ''' <summary>
    ''' Returns the RegDate of the first Rates row whose first column equals rateId. An empty id or
    ''' no match gives a fixed default date.
    ''' </summary>
    Private Function RateStart(ByRef dtRates As DataTable, ByVal rateId As String) As Date
        Dim defaultDate As DateTime = New Date(2015, 1, 1)

        If String.IsNullOrEmpty(rateId) Then Return defaultDate

        For Each dr As DataRow In dtRates.Rows
            If String.Equals(dr(0).ToString, rateId) Then
                Return CDate(dr("RegDate"))
            End If
        Next

        Return defaultDate
    End Function

    ''' <summary>
    ''' Does the same lookup as RateStart but returns the Role text, or an empty string when rateId
    ''' is empty or not found.
    ''' </summary>
    Private Function RateComment(ByRef dtRates As DataTable, ByVal rateId As String) As String
        If String.IsNullOrEmpty(rateId) Then Return ""

        For Each dr As DataRow In dtRates.Rows
            If String.Equals(dr(0).ToString, rateId) Then
                Return dr("Role").ToString
            End If
        Next

        Return ""
    End Function

#End Region

#Region "Green Pelican Import"

    Private Sub AvailabilityUpdate()

    End Sub

    ''' <summary>
    ''' Replaces an operative's availability for the days in an XML message. Each Availability
    ''' element gives a name, a type code 0–3, a month-day-year date and the operative's email. The
    ''' email finds the contact, unbooked availability in the message's date range is deleted, days
    ''' covered by remaining rows are marked, and one row is inserted per unmarked day. Returns
    ''' False on any parse, lookup or database failure and True otherwise.
    ''' </summary>
    Private Function UpdateFromMessage(ByRef items As String) As Boolean
        Const strDelete As String = "Delete From Availability where OperativeId=@operativeId AND StartDate>=@fromDate AND StartDate <= @toDate AND NOT Designator='Booked'"
        Const strInsert As String = "Insert Into Availability(AvailabilityId, Designator, OperativeId, StartDate, EndDate, AllocatedTo) Values(@availabilityId,@designator,@operativeId,@day,@day,0)"

        Dim doc As XDocument = XDocument.Parse(items)
        Dim oid As String = Nothing
        Dim av As IEnumerable(Of Availability) = Nothing
        Dim days As New Dictionary(Of Date, Boolean)

        Try

            ' av is a deferred query, so Count, av(0) and each loop re-run it over the parsed
            ' document. A missing child element throws while the query runs and ends in the Catch,
            ' returning False.
            av = From item In doc.Descendants("Availability") Select New Availability With {.Name = item.Element("Name").Value, .Type = item.Element("Type").Value, .DateAvail = item.Element("Date").Value, .Email = item.Element("Email").Value}
            If av.Count = 0 Then
                RRdata.EventLog1.WriteEntry("Availability - no data")
                Return False
            End If

            RRdata.EventLog1.WriteEntry("Availability update for " & av(0).Name)

            ' Every message date becomes a key set to False. A date listed twice makes Add throw,
            ' so the whole message is rejected.
            For Each a As Availability In av
                days.Add(GetMessageDate(a.DateAvail), False)
            Next

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("UpdateFromMessage1 " & ex.ToString)
            Return False
        End Try


        Try
            Using conn As New SqlConnection(RRdata.ConnectString)
                conn.Open()
                Dim cmd As New SqlCommand("", conn)
                cmd.CommandText = "SELECT ContactId FROM Contacts WHERE Email = @email"
                cmd.Parameters.AddWithValue("@email", av(0).Email)
                oid = cmd.ExecuteScalar

                If String.IsNullOrEmpty(oid) = True Then
                    RRdata.EventLog1.WriteEntry("Availability Update: Contact not found for " & av(0).Email)
                    cmd.Dispose()
                    conn.Close()
                    Return False
                End If

                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@operativeId", oid)
                ' The message is taken to be in date order: the first element's date starts the
                ' range and the last one ends it, both as whole days.
                cmd.Parameters.AddWithValue("@fromDate", ConvertDate(av(0).DateAvail) & "T00:00:00")
                cmd.Parameters.AddWithValue("@toDate", ConvertDate(av(av.Count - 1).DateAvail) & "T23:59:59")
                ' Rows marked Booked survive the delete, as do rows that start before the range.
                cmd.CommandText = strDelete
                cmd.ExecuteNonQuery()

                Dim designators As New Dictionary(Of Integer, String)
                designators.Add(0, "Unavailable")
                designators.Add(1, "Available")
                designators.Add(2, "Available-AM")
                designators.Add(3, "Available-PM")

                Dim dtAvailability As DataTable = RRdata.dsDatabase.Tables("Availability").Clone

                ' Loads the operative's rows that reach into the range or carry the sentinel
                ' EndDate. SetBookings then marks every message day they cover as taken.
                Dim sda As New SqlDataAdapter("Select * From Availability where OperativeId=@operativeId AND (EndDate='2000-01-01T00:00:00' OR EndDate >= @fromDate)", conn)
                sda.SelectCommand.Parameters.AddWithValue("@operativeId", oid)
                sda.SelectCommand.Parameters.AddWithValue("@fromDate", ConvertDate(av(0).DateAvail) & "T00:00:00")
                sda.Fill(dtAvailability)
                sda.Dispose()

                If dtAvailability.Rows.Count > 0 Then SetBookings(days, dtAvailability, GetMessageDate(av(0).DateAvail), GetMessageDate(av(av.Count - 1).DateAvail))

                ' Only type codes 0 to 3 are inserted, and never on a day already taken. Each row
                ' starts and ends on the same day and gets a new key. Example: message days 1 to 5
                ' with a booking on days 2 and 3 give rows for days 1, 4 and 5.
                For Each a As Availability In av
                    If a.Type < 0 Or a.Type > 3 Then Continue For
                    If days(GetMessageDate(a.DateAvail)) = True Then Continue For
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@availabilityId", GetStringKey)
                    cmd.Parameters.AddWithValue("@designator", designators(a.Type))
                    cmd.Parameters.AddWithValue("@operativeId", oid)
                    cmd.Parameters.AddWithValue("@day", ConvertDate(a.DateAvail))
                    cmd.CommandText = strInsert
                    cmd.ExecuteNonQuery()
                Next

                dtAvailability.Dispose()
                cmd.Dispose()
                conn.Close()
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("UpdateFromMessage2 " & ex.ToString)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Clips each existing row to the message range and marks the days it covers. A row starting
    ''' before the range starts at the range start, and one starting after the range end is skipped.
    ''' An end at the sentinel value, or beyond the range, stops at the range end. Rows with a NULL
    ''' start or end are ignored.
    ''' </summary>
    Private Sub SetBookings(ByRef days As Dictionary(Of Date, Boolean), ByRef dtBookings As DataTable, ByVal startDate As Date, ByVal endDate As Date)
        Dim bookingStart As Date = Date.MinValue
        Dim bookingEnd As Date = Date.MinValue

        Try
            For Each dr As DataRow In dtBookings.Rows
                If dr.IsNull("StartDate") Or dr.IsNull("EndDate") Then Continue For
                If CDate(dr("StartDate")).Date < startDate.Date Then
                    bookingStart = startDate.Date
                Else
                    If CDate(dr("StartDate")).Date > endDate.Date Then Continue For
                    bookingStart = CDate(dr("StartDate")).Date
                End If

                If Date.Equals(CDate(dr("EndDate")).Date, Date.Parse("2000-01-01").Date) Then
                    bookingEnd = endDate
                Else
                    If CDate(dr("EndDate")).Date <= endDate.Date Then
                        bookingEnd = CDate(dr("EndDate")).Date
                    Else
                        bookingEnd = endDate
                    End If
                End If

                PopulateDays(days, bookingStart, bookingEnd)
            Next

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SetBookings " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets days to True for every date from start to end inclusive, adding keys for dates not in
    ''' the message; those extra keys are never read. A start after the end marks nothing. Example:
    ''' a start of day 2 and an end of day 3 mark two days.
    ''' </summary>
    Private Sub PopulateDays(ByRef days As Dictionary(Of Date, Boolean), ByVal startDate As Date, ByVal endDate As Date)
        Dim ptr As Date

        Try
            ptr = startDate.Date
            While Not Date.Compare(ptr.Date, endDate.Date) > 0
                days(ptr) = True
                ptr = ptr.AddDays(1)
            End While
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Populate " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a month-day-year string into midnight of that date, by way of ConvertDate.
    ''' </summary>
    Private Function GetMessageDate(ByVal dt As String) As Date
        Return Date.Parse(ConvertDate(dt) & "T00:00:00")
    End Function

    ''' <summary>
    ''' Reorders hyphen-separated month-day-year text into year-month-day, so parts a-b-c become
    ''' c-a-b. Text with fewer than three parts throws IndexOutOfRangeException.
    ''' </summary>
    Private Function ConvertDate(ByVal dt As String) As String
        Dim na() As String = dt.Split(New Char() {"-"c})
        Return na(2) & "-" & na(0) & "-" & na(1)
    End Function

    ''' <summary>
    ''' Drains the registration queue between 07:00 and 22:59. Each non-empty message body is handed
    ''' to the importer, and the message is deleted only after ProcessMessage returns. A failure
    ''' therefore leaves that message on the queue and ends the run. Empty bodies are skipped
    ''' without being deleted.
    ''' </summary>
    Private Sub CandidateRegistration()
        If Date.Now.TimeOfDay.Hours < 7 Or Date.Now.TimeOfDay.Hours > 22 Then Exit Sub

        Dim q As New GetAvailability(RRdata.regQueueName)
        Dim msg1 As ReceiveMessageResponse
        Try
            msg1 = q.ReadMessage()
            ' Tries a second read before deciding the queue is empty.
            If msg1 Is Nothing Then msg1 = q.ReadMessage()
            If msg1 Is Nothing Then
                q.CloseDown()
                q = Nothing
                Exit Sub
            End If

            Dim candRegImporter As New ImportCandidateDetails(RRdata.ConnectString)

            Dim xmlBody As String
            Dim receiptHandle As String

            While msg1 IsNot Nothing
                xmlBody = msg1.Messages(0).Body
                If String.IsNullOrEmpty(xmlBody) Then
                    msg1 = q.ReadMessage()
                    RRdata.EventLog1.WriteEntry("CandidateReg xmlbody is empty")
                    Continue While
                End If

                receiptHandle = msg1.Messages(0).ReceiptHandle
                candRegImporter.ProcessMessage(xmlBody)

                q.DeleteMessage(receiptHandle)
                msg1 = q.ReadMessage()
            End While

            q.CloseDown()
            q = Nothing
            candRegImporter = Nothing
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CandidateRegistration " & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Interviews"

    ''' <summary>
    ''' Uploads by FTP an XML list of tomorrow's interviews. It reads a fresh ServiceType 25 row
    ''' from the database rather than the cached table, and waits until the hour of its BackupTime,
    ''' 18 by default. interviewAlertPending is cleared only after a successful upload, so having no
    ''' interviews or hitting an upload error means another try on the next tick.
    ''' </summary>
    Private Sub InterviewAlerts()
        If interviewAlertPending = False Then Exit Sub
        Dim dtServices As DataTable = RRdata.dsClientData.Tables("Services").Clone
        Using check As New SqlConnection(RRdata.ConnectString)
            check.Open()

            Dim sd As New SqlDataAdapter("Select * From Services Where ServiceType=25", check)
            sd.Fill(dtServices)

            sd.Dispose()
            If dtServices.Rows.Count = 0 Then
                check.Close()
                Exit Sub
            End If

            If dtServices.Rows(0).IsNull("BackupTime") Then dtServices.Rows(0)("BackupTime") = Date.Parse("01/01/2009 18:00:00")

            ' Only hours are compared, so a BackupTime of 17:45 allows the upload from 17:00.
            If dtServices.Rows(0)("BackupTime").TimeOfDay.Hours > Date.Now.TimeOfDay.Hours Then
                check.Close()
                Exit Sub
            End If

            'Prep new table of interviews that are for tomorrow
            Dim dtInterviews As New DataTable("Reminders")
            ' The bounds are exclusive, so an interview at exactly 00:00:00 or 23:59:59 tomorrow
            ' is not included.
            Dim sqlStr As String = "SELECT Interviews.InterviewDate, Interviews.Company, Contacts.DisplayName, Contacts.AlsoKnownAs, Contacts.MobileTel, Contacts.Newsletter, Vacancies.Location, Vacancies.JobTitle " &
                              "FROM Interviews INNER JOIN  Contacts ON Interviews.CandidateId = Contacts.ContactId INNER JOIN Vacancies ON Interviews.VacancyId = Vacancies.JobNumber " &
                              "Where Interviews.InterviewDate > @dayStart and Interviews.InterviewDate< @dayEnd"
            Dim tomorrow As String = Date.Today.AddDays(1).ToString("yyyy-MM-dd")
            Dim sd1 As New SqlDataAdapter(sqlStr, check)
            sd1.SelectCommand.Parameters.AddWithValue("@dayStart", tomorrow & "T00:00:00")
            sd1.SelectCommand.Parameters.AddWithValue("@dayEnd", tomorrow & "T23:59:59")
            sd1.Fill(dtInterviews)
            sd1.Dispose()

            If dtInterviews.Rows.Count = 0 Then
                check.Close()
                Exit Sub
            End If

            Try
                Dim reminderFile As String = RemindersToFile(dtInterviews)

                Dim fileReference As String = dtServices.Rows(0)("Description").ToString
                ' The remote file name is the row's Description, or today's date as yyyyMMdd.xml
                ' when the Description is empty.
                If String.IsNullOrEmpty(fileReference) Then fileReference = Date.Today.ToString("yyyyMMdd") & ".xml"

                Dim fileContents As Byte() = System.IO.File.ReadAllBytes(reminderFile)
                Dim ftpRS As FtpWebRequest = CType(WebRequest.Create("ftp://" & dtServices.Rows(0)("ConnectionString").ToString & "/" & fileReference), FtpWebRequest)

                ftpRS.Credentials = New NetworkCredential(dtServices.Rows(0)("LogonName").ToString.Trim, dtServices.Rows(0)("Password").ToString.Trim)
                ftpRS.KeepAlive = False
                ' UseBinary False sends the file in ASCII mode, which lets the server translate
                ' line endings.
                ftpRS.UseBinary = False
                ftpRS.Method = WebRequestMethods.Ftp.UploadFile
                Dim setReqStream As IO.Stream = ftpRS.GetRequestStream()
                setReqStream.Write(fileContents, 0, fileContents.Length)
                setReqStream.Close()
                setReqStream.Dispose()

                'Updating of last backup time
                Dim updateCmd As New SqlCommand("", check)
                ' LastBackup records the upload day on the ServiceType 25 row; this method does
                ' not read it back.
                updateCmd.CommandText = "Update Services Set LastBackup = @lastBackup Where ServiceType = 25"
                updateCmd.Parameters.AddWithValue("@lastBackup", Date.Now.ToString("yyyy-MM-dd"))
                updateCmd.ExecuteNonQuery()
                check.Close()
                updateCmd.Dispose()
                interviewAlertPending = False
                RRdata.EventLog1.WriteEntry("InterviewReminders: File uploaded, " & dtInterviews.Rows.Count.ToString & " reminders")
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("InterviewReminders: " & ex.ToString)
                Exit Sub
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Writes the reminders to InterviewReminders.xml in the data folder, overwriting any earlier
    ''' file, and returns its path. A row is skipped when it has no mobile number, when the job
    ''' title contains confidential in any case, or when the location starts with russia and
    ''' Newsletter is not True (NULL counts as False). A missing AlsoKnownAs becomes the first word
    ''' of DisplayName. These defaults are written back into the passed rows.
    ''' </summary>
    Private Function RemindersToFile(ByRef dtInterviews As DataTable) As String
        Dim interviewDateText As String
        Dim xsettings As New XmlWriterSettings()
        xsettings.Indent = True
        xsettings.IndentChars = ("    ")
        Dim RemindersFile As String = RRdata.RSFolder & "InterviewReminders.xml"
        Using oXmlOut As XmlWriter = XmlWriter.Create(RemindersFile, xsettings)
            'Write the start of the file
            oXmlOut.WriteStartDocument()
            ' Write the top node.
            oXmlOut.WriteStartElement("Reminders")
            For Each dr As DataRow In dtInterviews.Rows
                If String.IsNullOrEmpty(dr("MobileTel").ToString) Then Continue For
                If dr("JobTitle").ToString.ToLower.Contains("confidential") Then Continue For

                If dr.IsNull("Newsletter") Then dr("Newsletter") = False
                If dr("Location").ToString.ToLower.StartsWith("russia") And Not CBool(dr("Newsletter")) Then Continue For

                If String.IsNullOrEmpty(dr("AlsoKnownAs").ToString) Then
                    Dim split() As String = dr("DisplayName").ToString.Split(" "c)
                    dr("AlsoKnownAs") = split(0)
                End If

                ' Example: an interview at 14:30 gives the date in dd.MM.yyyy form, a space, then
                ' 14:30.
                interviewDateText = CDate(dr("InterviewDate")).ToString("dd.MM.yyyy") & " " & CDate(dr("InterviewDate")).ToString("HH:mm")

                oXmlOut.WriteStartElement("Reminder")
                oXmlOut.WriteElementString("Type", "Interview")
                oXmlOut.WriteElementString("Name", dr("DisplayName").ToString)
                oXmlOut.WriteElementString("InterviewDate", interviewDateText)
                oXmlOut.WriteElementString("aka", dr("AlsoKnownAs").ToString)
                oXmlOut.WriteElementString("CompanyName", dr("Company").ToString)
                oXmlOut.WriteElementString("Location", dr("Location").ToString)
                oXmlOut.WriteElementString("Mobile", dr("MobileTel").ToString)
                oXmlOut.WriteEndElement()
            Next
            oXmlOut.WriteEndElement()
            oXmlOut.WriteEndDocument()
            oXmlOut.Flush()
        End Using
        Return RemindersFile
    End Function

#End Region

#Region "Vacancy Monster XML posting and daily export to web from BackupData"

    ''' <summary>
    ''' Uploads every vacancy marked ShowOnWebsite to each ServiceType 15 FTP target. Then, unless
    ''' the first row's ItemValue2 is set, it clears ShowOnWebsite and writes a log item and journal
    ''' entries per vacancy. Both the service rows and the vacancies are read fresh from the
    ''' database.
    ''' </summary>
    Private Sub PeriodicVacanciesToWeb()
        Dim dtVacancies As DataTable = Nothing
        Dim dtServices As DataTable = RRdata.dsClientData.Tables("Services").Clone

        Dim tempFile As String
        Dim vacancyCount As Integer = 0
        Dim appendVacancyDetails As Boolean = True

        Try
            Using sqlConnection1 As New SqlConnection(RRdata.ConnectString)
                sqlConnection1.Open()

                Dim cmd As SqlCommand

                Dim sd0 As New SqlDataAdapter("Select * From Services Where ServiceType=15", sqlConnection1)
                sd0.Fill(dtServices)

                sd0.Dispose()
                If dtServices.Rows.Count = 0 Then
                    sqlConnection1.Close()
                    Exit Sub
                End If

                ' A non-empty ItemValue2 switches off the follow-up updates, so the same vacancies
                ' are uploaded again on every run.
                If Not String.IsNullOrEmpty(dtServices.Rows(0)("ItemValue2").ToString) Then appendVacancyDetails = False

                dtVacancies = RRdata.dsSubSet.Tables("Vacancies").Clone

                Dim vacancySQL As String = "Select Vacancies.* From Vacancies Where ShowOnWebsite = 1"

                Dim sqlVacancies As New SqlDataAdapter(vacancySQL, sqlConnection1)
                sqlVacancies.Fill(dtVacancies)
                sqlVacancies.Dispose()

                If dtVacancies.Rows.Count = 0 Then
                    sqlConnection1.Close()
                    Exit Sub
                End If

                vacancyCount = dtVacancies.Rows.Count
                For Each dr As DataRow In dtVacancies.Rows
                    ' Details stored as blob are read from CustomData\Vacans with slashes in the
                    ' job number turned into hyphens, so AB/12 reads AB-12.txt. The text is cut to
                    ' 4000 characters, and a missing file gives empty details.
                    If String.Equals(dr("VacancyDetails").ToString.Trim, "blob") Then
                        Dim key As String = dr("JobNumber").ToString
                        dr("VacancyDetails") = StringLimit(GetFileAsString(RRdata.RSFolder & "CustomData\Vacans\" & key.Replace("/", "-") & ".txt"), 4000)

                        dr.EndEdit()
                    End If
                Next

                Dim emailAddress As String = ""
                Dim appendOtherEmail As Boolean = False

                ' A site code starting with the alternative prefix selects the element-based
                ' writer and a default admin email from setting 68. Every other site gets the
                ' DataSet XML dump.
                If dtServices.Rows(0)("SiteCode").ToString.ToLower.StartsWith("dradelio") Then

                    cmd = New SqlCommand("SELECT StrValue1 From Settings Where Id=68", sqlConnection1)
                    emailAddress = ConvertFromDBVal(Of String)(cmd.ExecuteScalar())

                    If String.IsNullOrEmpty(emailAddress) Then emailAddress = ""
                    cmd.Dispose()
                    appendOtherEmail = True

                End If

                If appendOtherEmail Then
                    tempFile = RRdata.RSFolder & "UploadedVacancies.xml"
                    DradeLioVacanciesNew(dtVacancies, tempFile, emailAddress.ToString, sqlConnection1)

                Else
                    tempFile = RRdata.RSFolder & "Vacancies.xml"
                    GetVacanciesToFile(dtVacancies, tempFile, sqlConnection1)

                End If

                ' The connection is closed during the FTP uploads and reopened afterwards for the
                ' updates.
                sqlConnection1.Close()

                Dim fileContents As Byte() = System.IO.File.ReadAllBytes(tempFile)

                'multiple FTP posts - one to each site
                For Each drv As DataRow In dtServices.Rows
                    Dim ftpRS As FtpWebRequest = CType(WebRequest.Create("ftp://" & drv("ConnectionString").ToString & "/" & drv("Description").ToString), FtpWebRequest)
                    ftpRS.Credentials = New NetworkCredential(drv("LogonName").ToString.Trim, drv("Password").ToString.Trim)
                    ftpRS.KeepAlive = False
                    ftpRS.UseBinary = False
                    ftpRS.Method = WebRequestMethods.Ftp.UploadFile
                    Dim setReqStream As IO.Stream = ftpRS.GetRequestStream()
                    setReqStream.Write(fileContents, 0, fileContents.Length)
                    setReqStream.Flush()
                    setReqStream.Close()
                    setReqStream.Dispose()
                Next

                Dim sqlStrVacancies As String = "Update Vacancies Set ShowOnWebsite = 'False' Where JobNumber = @jobNumber"
                Dim sqlStrInsert As String = "Insert Into LogItems (LogItemId, ItemId, LogDate, Subject,Type,ShortUser, Icon, HasLogData) Values(@logItemId,@itemId,@logDate,'Vacancy sent to web site',1,@shortUser,1,'false')"
                Dim sqlJournalEntry As String = "Insert Into Journal (EventId, EventDate, Event, Username, Text, EntityId, Name, RegDate) Values (@eventId,@eventDate,25,@username,@text,@entityId,@name,@regDate) "

                sqlConnection1.Open()

                cmd = New SqlCommand("", sqlConnection1)

                Dim uid As String = ""

                If appendVacancyDetails = True Then
                    For Each dr As DataRow In dtVacancies.Rows

                        'Remove the vacancy from the web site list
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@jobNumber", dr(0).ToString)
                        cmd.CommandText = sqlStrVacancies
                        cmd.ExecuteNonQuery()

                        'Code to find a relationship between username and userid
                        Dim udr() As DataRow = RRdata.dsClientData.Tables("Users").Select((String.Format("Email Like '%{0}%'", dr("KeySkills").ToString.Replace("'", "''"))))

                        If udr.Length = 0 Then
                            uid = "Unknown"
                        Else
                            uid = udr(0)("ShortUser").ToString
                        End If

                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@logItemId", GetStringKey())
                        cmd.Parameters.AddWithValue("@itemId", dr(0).ToString)
                        cmd.Parameters.AddWithValue("@logDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
                        cmd.Parameters.AddWithValue("@shortUser", uid)
                        cmd.CommandText = sqlStrInsert
                        cmd.ExecuteNonQuery()

                        'Here we are adding to the journal

                        For Each serviceRow As DataRow In dtServices.Rows
                            ' Writes one journal entry per FTP target, with the target's
                            ' ConnectionString as text and the company name cut to 50 characters.
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@eventId", GetStringKey())
                            cmd.Parameters.AddWithValue("@eventDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
                            cmd.Parameters.AddWithValue("@username", uid)
                            cmd.Parameters.AddWithValue("@text", serviceRow("ConnectionString").ToString)
                            cmd.Parameters.AddWithValue("@entityId", dr(0).ToString)
                            cmd.Parameters.AddWithValue("@name", StringLimit(dr("Company").ToString, 50))
                            cmd.Parameters.AddWithValue("@regDate", Date.Now.ToString("yyyy-MM-dd HH:mm"))
                            cmd.CommandText = sqlJournalEntry
                            cmd.ExecuteNonQuery()
                        Next

                    Next
                End If
                cmd.Dispose()
                sqlConnection1.Close()
                RRdata.EventLog1.WriteEntry("PeriodicVacanciesToWeb: File uploaded, " & vacancyCount.ToString & " vacancies")

            End Using

        Catch ex As Exception

            RRdata.EventLog1.WriteEntry("PeriodicVacanciesToWeb: " & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Returns at most len characters from the start, so a 4500-character string with len 4000
    ''' keeps its first 4000 characters.
    ''' </summary>
    Private Function StringLimit(ByVal str As String, ByVal len As Integer) As String
        If str.Length <= len Then Return str

        Return str.Substring(0, len)
    End Function

    ''' <summary>
    ''' Writes the table as plain XML under a Vacancies root by putting it into a temporary DataSet.
    ''' A table can belong to only one DataSet, so the table passed here must be standalone, as the
    ''' clones used in this class are. It is removed again before the DataSet is disposed.
    ''' </summary>
    Private Sub GetVacanciesToFile(ByVal dt As DataTable, ByVal tempFile As String, ByRef connection As SqlConnection)
        Dim ds As New DataSet("Vacancies")

        ds.Tables.Add(dt)
        ds.WriteXml(tempFile, XmlWriteMode.IgnoreSchema)
        ds.Tables.Remove(dt)
        dt.Dispose()
        ds.Dispose()
    End Sub


    ''' <summary>
    ''' Runs once a day from the housekeeping timer, after the backup time of the Services record.
    ''' Writes the vacancies to be published to an xml file in the data folder and uploads the file to the web site server by FTP.
    ''' </summary>
    Private Sub DailyVacanciesToWeb()

        Dim dtVacancies As DataTable = Nothing
        Dim dtServices As DataTable = RRdata.dsClientData.Tables("Services").Clone

        Try
            ' websiteUpdated is set when there is nothing to send and reset at day rollover, so on
            ' such days only one check is made.
            If RRdata.websiteUpdated Then Exit Sub

            RRdata.EventLog1.WriteEntry("DailyVacanciesToWeb: Started")

            'Prepare temporary file and tables
            Dim tempFile As String
            Dim xmlStr As Byte()

            'Set server and destination folder from the services table
            Dim lastBackup As Date

            Dim sdaServices As SqlDataAdapter

            Using sqlConnection1 As New SqlConnection(RRdata.ConnectString)
                sqlConnection1.Open()
                sdaServices = New SqlDataAdapter("Select * From Services Where ServiceType=12", sqlConnection1)
                sdaServices.Fill(dtServices)

                sdaServices.Dispose()
                If dtServices.Rows.Count = 0 Then
                    RRdata.websiteUpdated = True
                    sqlConnection1.Close()
                    RRdata.EventLog1.WriteEntry("DailyVacanciesToWeb: No vacancies to send")
                    Exit Sub
                End If

                ' A NULL LastBackup counts as yesterday. A LastBackup equal to today means today's
                ' upload already happened, which stops repeat uploads on later ticks.
                If dtServices.Rows(0).IsNull("LastBackup") Then dtServices.Rows(0)("LastBackup") = Date.Today.AddDays(-1)

                lastBackup = dtServices.Rows(0)("LastBackup")
                If lastBackup.CompareTo(Date.Today.Date) = 0 Then

                    sqlConnection1.Close()
                    Exit Sub
                End If

                If dtServices.Rows(0).IsNull("BackupTime") Then dtServices.Rows(0)("BackupTime") = Date.Parse("01/01/2009 18:00:00")

                ' As in InterviewAlerts, the upload waits until the hour of BackupTime, 18 by
                ' default.
                If dtServices.Rows(0)("BackupTime").TimeOfDay.Hours > Date.Now.TimeOfDay.Hours Then
                    sqlConnection1.Close()
                    Exit Sub
                End If

                Dim emailAddress As String = ""
                dtVacancies = RRdata.dsSubSet.Tables("Vacancies").Clone

                'retrieve the list of vacancies with a status of 0 to send to the site
                If dtServices.Rows(0)("SiteCode").ToString.Trim.ToLower.StartsWith("dradelio") Then

                    ' With the alternative site-code prefix, vacancies of status 0 whose
                    ' WebCategory equals the service row's Status are written by the element-based
                    ' writer. An empty selection still produces, and uploads, a file holding only
                    ' the root.
                    Dim cmd As SqlCommand
                    tempFile = RRdata.RSFolder & "MonsterVacancies.xml"

                    cmd = New SqlCommand("SELECT StrValue1 From Settings Where Id=68", sqlConnection1)
                    emailAddress = ConvertFromDBVal(Of String)(cmd.ExecuteScalar())
                    cmd.Dispose()
                    sdaServices.Dispose()
                    If String.IsNullOrEmpty(emailAddress) Then emailAddress = ""

                    Dim vacancySQL As String = "Select Vacancies.* From Vacancies Where Status = 0 AND WebCategory = @webCategory"

                    sdaServices = New SqlDataAdapter(vacancySQL, sqlConnection1)
                    sdaServices.SelectCommand.Parameters.AddWithValue("@webCategory", dtServices.Rows(0)("Status").ToString)
                    sdaServices.Fill(dtVacancies)
                    sdaServices.Dispose()

                    DradeLioVacancies(dtVacancies, tempFile, emailAddress.ToString, sqlConnection1)

                Else

                    ' Otherwise, status-0 vacancies marked ShowOnWebsite are dumped as DataSet
                    ' XML, and an empty selection ends the day's attempts.
                    Dim vacancySQL As String = "Select Vacancies.* From Vacancies Where Status = 0 AND ShowOnWebsite = 1"

                    sdaServices = New SqlDataAdapter(vacancySQL, sqlConnection1)
                    sdaServices.Fill(dtVacancies)
                    sqlConnection1.Close()
                    sdaServices.Dispose()

                    If dtVacancies.Rows.Count = 0 Then
                        RRdata.websiteUpdated = True
                        Exit Sub
                    End If

                    'then write a XML file to disk
                    tempFile = RRdata.RSFolder & "Vacancies.xml"
                    Dim ds As New DataSet("Vacancies")
                    ds.Tables.Add(dtVacancies)
                    ds.WriteXml(tempFile, XmlWriteMode.IgnoreSchema)
                    ds.Tables.Remove(dtVacancies)
                    dtVacancies.Dispose()
                    ds.Dispose()
                End If

            End Using

            'now upload it to the server  
            Dim ftpRS As FtpWebRequest = CType(WebRequest.Create("ftp://" & dtServices.Rows(0)("ConnectionString").ToString & "/" & dtServices.Rows(0)("Description").ToString), FtpWebRequest)
            ftpRS.Credentials = New NetworkCredential(dtServices.Rows(0)("LogonName").ToString, dtServices.Rows(0)("Password").ToString)
            ftpRS.KeepAlive = False
            ' UseBinary is left at its default here, so this file goes in binary mode, unlike the
            ' other uploads in this class.
            ftpRS.Method = WebRequestMethods.Ftp.UploadFile
            xmlStr = File.ReadAllBytes(tempFile)

            Dim setReqStream As IO.Stream = ftpRS.GetRequestStream()
            setReqStream.Write(xmlStr, 0, xmlStr.Length)
            setReqStream.Flush()
            setReqStream.Close()
            setReqStream.Dispose()

            'clean up
            File.Delete(tempFile)
            RRdata.EventLog1.WriteEntry("VacanciesToWeb: File uploaded")

            'update the last backup time
            Using sqlConnection1 As New SqlConnection(RRdata.ConnectString)
                sqlConnection1.Open()
                Dim cmd As New SqlCommand("", sqlConnection1)
                ' Recording today as LastBackup is what stops later ticks today from uploading
                ' again; websiteUpdated stays False after a successful upload.
                cmd.CommandText = "Update Services Set LastBackup = @lastBackup Where ServiceType = 12"
                cmd.Parameters.AddWithValue("@lastBackup", Date.Now.ToString("yyyy-MM-dd"))
                cmd.ExecuteNonQuery()
                sqlConnection1.Close()
                cmd.Dispose()
            End Using


        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DailyVacanciesToWeb " & ex.ToString)

        End Try


    End Sub

    ''' <summary>
    ''' Writes the vacancies, with their notes appended to the vacancy details, to an xml file
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="tempFile"></param>
    ''' <remarks></remarks>
    Private Sub DradeLioVacancies(ByVal dt As DataTable, ByVal tempFile As String, ByVal emailAddress As String, ByRef connection As SqlConnection)
        ' Each vacancy's Notes rows, matched by ContactId equal to the vacancy key and ordered by
        ' SeqNo, are appended after its VacancyDetails. Line feeds become <br/>, underscores
        ' become spaces, and characters failing the range test become spaces. WriteValue then
        ' escapes the markup, so <br/> appears as escaped text in the file. The publish date is
        ' now and the expiry 90 days later. Any error is logged, and Using closes the file as far
        ' as it got.
        Try

            Dim writerSettings As New XmlWriterSettings()
            writerSettings.Indent = True
            writerSettings.IndentChars = ("    ")

            'Prepare temporary file and tables
            Dim vacancyNote As DataTable = RRdata.dsClientData.Tables("Notes").Clone
            Dim noteBuilder As New Text.StringBuilder

            Using dest As XmlWriter = XmlWriter.Create(tempFile, writerSettings)

                dest.WriteStartDocument()
                dest.WriteStartElement("Vacancies")

                For Each dr As DataRow In dt.Rows
                    vacancyNote.Clear()
                    noteBuilder.Length = 0
                    Dim vacancyDA As New SqlDataAdapter("Select * From Notes Where ContactId = @contactId Order By SeqNo", connection)
                    vacancyDA.SelectCommand.Parameters.AddWithValue("@contactId", dr(0).ToString)
                    vacancyDA.Fill(vacancyNote)
                    vacancyDA.Dispose()

                    noteBuilder.Append(dr("VacancyDetails").ToString)

                    If vacancyNote.Rows.Count > 0 Then
                        For Each drv As DataRow In vacancyNote.Rows
                            noteBuilder.Append(drv("Text").ToString)
                        Next
                    End If
                    noteBuilder.Replace(vbLf, "<br/>")
                    noteBuilder.Replace("_", " ")

                    'Strip out non-valid characters
                    StripNonValidCharacters(noteBuilder)

                    dest.WriteStartElement("Vacancy")
                    dest.WriteElementString("Reference", dr(0).ToString)
                    dest.WriteElementString("VacancyNo", dr("VacancyId").ToString)
                    dest.WriteElementString("VacancyStatus", dr("JobStatus").ToString)
                    dest.WriteElementString("Category", dr("WebCategory").ToString)
                    dest.WriteElementString("Title", dr("JobTitle").ToString)
                    dest.WriteStartElement("Description")
                    dest.WriteValue(noteBuilder.ToString)
                    dest.WriteEndElement()

                    dest.WriteElementString("PublishDate", Date.Now.ToString("dd MMM yyyy HH:mm:ss"))
                    dest.WriteElementString("ExpiryDate", Date.Today.AddDays(90).ToString("dd MMM yyyy HH:mm:ss"))
                    dest.WriteElementString("LocationText", dr("Location").ToString)
                    dest.WriteElementString("Salary", Nothing)

                    ' KeySkills holds the admin email when it is set; otherwise the default from
                    ' setting 68 is used.
                    If Not String.IsNullOrEmpty(dr("KeySkills").ToString.Trim) Then
                        dest.WriteElementString("AdminUserEmailAddress", dr("KeySkills").ToString.Trim)
                    Else
                        dest.WriteElementString("AdminUserEmailAddress", emailAddress.ToString)
                    End If

                    dest.WriteStartElement("Locations")
                    dest.WriteElementString("Location", dr("Location").ToString)
                    dest.WriteEndElement()
                    dest.WriteStartElement("Sectors")
                    dest.WriteElementString("Sector", dr("Sector").ToString)
                    dest.WriteEndElement()
                    dest.WriteStartElement("Disciplines")
                    dest.WriteElementString("Discipline", dr("Discipline").ToString)
                    dest.WriteEndElement()
                    dest.WriteStartElement("JobTypes")
                    dest.WriteElementString("JobType", dr("PermanentJob").ToString)
                    dest.WriteEndElement()
                    dest.WriteElementString("LastModified", CDate(dr("Lastupdate")).ToString("dd MMM yyyy HH:mm:ss"))
                    dest.WriteEndElement()
                Next

                dest.WriteEndElement()
                dest.WriteEndDocument()
                dest.Flush()
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DradeLioVacancies " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the file as text: an XML declaration, a Vacancies root, and one Vacancy element per
    ''' row. Four free-text sections come from files under Vacancies\WebNotes in a folder named by
    ''' the vacancy key, and a missing file gives an empty element. Invalid XML characters are
    ''' removed before the text is placed in elements. The publish date is today and the expiry 100
    ''' days later, both as dd-MM-yyyy.
    ''' </summary>
    Private Sub DradeLioVacanciesNew(ByVal dt As DataTable, ByVal tempFile As String, ByVal emailAddress As String, ByRef connection As SqlConnection)
        Dim vRow As DataRow
        Dim filePath As String = Nothing
        Dim about As String = ""
        Dim responsibilities As String = ""
        Dim requirements As String = ""
        Dim additional As String = ""


        Dim noteBuilder As New Text.StringBuilder
        noteBuilder.AppendLine("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
        noteBuilder.Append("<Vacancies>")

        For Each vRow In dt.Rows
            filePath = RRdata.RSFolder & "Vacancies\WebNotes\{0}\about.txt"
            about = RemoveInvalidXMLChars(GetFileAsString(String.Format(filePath, vRow(0).ToString)))

            filePath = RRdata.RSFolder & "Vacancies\WebNotes\{0}\Responsibilities.txt"
            responsibilities = RemoveInvalidXMLChars(GetFileAsString(String.Format(filePath, vRow(0).ToString)))
            filePath = RRdata.RSFolder & "Vacancies\WebNotes\{0}\Requirements.txt"
            requirements = RemoveInvalidXMLChars(GetFileAsString(String.Format(filePath, vRow(0).ToString)))
            filePath = RRdata.RSFolder & "Vacancies\WebNotes\{0}\Additional.txt"
            additional = RemoveInvalidXMLChars(GetFileAsString(String.Format(filePath, vRow(0).ToString)))

            Dim element As New XElement(XName.Get("Vacancy", ""))

            element.Add(New XElement(XName.Get("ReferenceNo", ""), vRow(0).ToString))
            element.Add(New XElement(XName.Get("VacancyNo", ""), vRow("VacancyId").ToString))
            element.Add(New XElement(XName.Get("VacancyStatus", ""), vRow("JobStatus").ToString))
            element.Add(New XElement(XName.Get("Title", ""), vRow("JobTitle").ToString))
            element.Add(New XElement(XName.Get("TitleRUS", ""), vRow("PositionRU").ToString))
            element.Add(New XElement(XName.Get("AboutCompany", ""), about))
            element.Add(New XElement(XName.Get("Responsibilities", ""), responsibilities))
            element.Add(New XElement(XName.Get("Requirements", ""), requirements))
            element.Add(New XElement(XName.Get("AdditionalInformation", ""), additional))
            element.Add(New XElement(XName.Get("PublishDate", ""), Date.Today.ToString("dd-MM-yyyy")))
            element.Add(New XElement(XName.Get("ExpiryDate", ""), Date.Today.AddDays(100).ToString("dd-MM-yyyy")))
            element.Add(New XElement(XName.Get("AdminUserEmailAddress", ""), vRow("KeySkills").ToString.Trim))
            element.Add(New XElement(XName.Get("Location", ""), vRow("Location").ToString))
            element.Add(New XElement(XName.Get("Sublocation", ""), vRow("Sublocation").ToString))
            element.Add(New XElement(XName.Get("Sector", ""), vRow("Sector").ToString))
            element.Add(New XElement(XName.Get("Discipline", ""), vRow("Discipline").ToString))
            element.Add(New XElement(XName.Get("JobType", ""), vRow("PermanentJob").ToString))

            noteBuilder.Append(element.ToString)
        Next

        noteBuilder.Append("</Vacancies>")

        ' Writes UTF-8 with a byte-order mark, matching the declared encoding. The second True
        ' makes the encoder throw on invalid data, such as a lone surrogate, instead of
        ' substituting.
        Dim encode As New System.Text.UTF8Encoding(True, True)

        Dim write As New StreamWriter(tempFile, False, encode)

        write.Write(noteBuilder.ToString)
        write.Flush()
        write.Close()
        write.Dispose()
    End Sub

    ''' <summary>
    ''' Empty or Nothing input returns an empty string; otherwise every match of _invalidXMLChars is
    ''' removed.
    ''' </summary>
    Public Shared Function RemoveInvalidXMLChars(ByVal [text] As String) As String
        If String.IsNullOrEmpty([text]) Then Return ""

        Return _invalidXMLChars.Replace([text], "")
    End Function

    ''' <summary>
    ''' A missing file returns an empty string without logging. A read error is logged, the reader
    ''' closed, and an empty string returned, so callers cannot tell an empty file from a failure.
    ''' </summary>
    Private Function GetFileAsString(ByVal FileRef As String) As String
        Dim sr As StreamReader = Nothing
        Try
            If Not File.Exists(FileRef) Then Return ""
            sr = New StreamReader(FileRef)
            Dim rtf As String = sr.ReadToEnd()
            sr.Close()
            sr.Dispose()
            Return rtf
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetFileAsString " & FileRef & " " & ex.ToString)
            If sr IsNot Nothing Then
                sr.Close()
                sr.Dispose()
            End If
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Overwrites each character that fails the test with a space, in place, so the length and
    ''' positions in the builder do not change. The test accepts the codes 9, 10 and 13 and the
    ''' ranges 32–55295 and 57344–65533, as returned by Asc.
    ''' </summary>
    Private Sub StripNonValidCharacters(ByRef text As Text.StringBuilder)
        Dim ch As Char
        For ptr As Integer = 0 To text.Length - 1 Step 1
            ch = text(ptr)
            If Not ((Asc(ch) = 9) Or (Asc(ch) = 10) Or (Asc(ch) = 13) Or
                    (Asc(ch) >= 32 And Asc(ch) <= 55295) Or
                    (Asc(ch) >= 57344 And Asc(ch) <= 65533) Or
                    (Asc(ch) >= 65536 And Asc(ch) <= 1114111)) Then

                text(ptr) = " "c
            End If

        Next
    End Sub


    ''' <summary>
    ''' Builds a key from a six-digit random number (100000–999998, because Next excludes its upper
    ''' bound), a dash, a four-digit random number (1000–9998), another dash, then the two-digit
    ''' year followed by the unpadded day of year. If the shared RandomNo throws, the current OLE
    ''' Automation date as text is used instead.
    ''' </summary>
    Private Function GetStringKey() As String
        Try
            Return CStr(RRdata.RandomNo.Next(100000, 999999)) & "-" & RRdata.RandomNo.Next(1000, 9999).ToString & "-" & Date.Now.ToString("yy") & Date.Now.DayOfYear.ToString
        Catch ex As Exception
            Return CStr(Now.ToOADate)
        End Try
    End Function

#End Region

#Region "Candidate summaries for staff rota"

    ''' <summary>
    ''' Once per weekday from 21:00, uploads a JSON array of active candidate summaries to the
    ''' ServiceType 44 FTP target. candidateSummariesSent is set only after a successful upload and
    ''' is reset at day rollover, so a failure is retried on the next tick.
    ''' </summary>
    Private Sub FTPCandidateDetails()
        Dim dtDetails As DataTable = Nothing

        ' The Stuff and For Xml Path subquery joins a contact's skill names, each preceded by a
        ' comma and space. Stuff drops the first character, so skills A and B give A, B with a
        ' leading space, which the split and Trim below turn into A and B.
        Dim sql As String = "SELECT p.ContactId, p.JobTitle, Location, Discipline, StartYear as YearQualified, ContactStatus, HomeCity, Stuff((Select ', '+ s.Skill 
                                     From SkillInstances l 
                                     Left Join skills s 
                                     On l.skillid=s.skillid 
                                     where p.ContactId = l.ObjectId 
                                     For Xml PATH('')),1,1,'') Skills 
                                     From Contacts p Where Descriptor = 2 And (ContactStatus ='active' OR ContactStatus='wfu')"

        Dim dtServices As DataTable = RRdata.dsClientData.Tables("Services").Clone

        Dim jsonBytes As Byte()

        Dim rowDetails As DataRow

        Dim sqlReference As String

        Try

            ' Exit Try jumps past the rest of the Try block, so these gates end the method
            ' quietly.
            If Date.Now.TimeOfDay.Hours < 21 Then Exit Try
            If Date.Today.DayOfWeek = DayOfWeek.Saturday Or Date.Today.DayOfWeek = DayOfWeek.Sunday Then Exit Try

            If RRdata.candidateSummariesSent Then Exit Try

            Using checkConnection As New SqlConnection(RRdata.ConnectString)
                checkConnection.Open()

                Dim sdUp As New SqlDataAdapter("Select * From Services Where ServiceType=44", checkConnection)
                sdUp.Fill(dtServices)

                sdUp.Dispose()
                If dtServices.Rows.Count = 0 Then
                    checkConnection.Close()
                    RRdata.EventLog1.WriteEntry("Services record type 44 not found")
                    Exit Sub
                End If

                rowDetails = dtServices.Rows(0)

                ' A script file named by the row's ServiceProvider replaces the built-in query.
                ' Whatever its source, the query must begin with select (ignoring case and
                ' surrounding spaces) or nothing runs. It must also return columns named
                ' ContactId, JobTitle, Location, Discipline, YearQualified, HomeCity and Skills,
                ' since each is read by name.
                sqlReference = RRdata.RSFolder & "Templates\sqlscripts\" & rowDetails("ServiceProvider").ToString
                If IO.File.Exists(sqlReference) Then
                    Dim scriptRead As New IO.StreamReader(sqlReference)
                    sql = scriptRead.ReadToEnd()
                    scriptRead.Close()
                    scriptRead.Dispose()
                End If

                If sql.ToLower.Trim.StartsWith("select") = False Then
                    RRdata.EventLog1.WriteEntry("Candidate Summary script NOT safe - please check script file")
                    checkConnection.Close()
                    Exit Sub
                End If

                dtDetails = New DataTable

                Dim sdaDetails As New SqlDataAdapter(sql, checkConnection)
                sdaDetails.Fill(dtDetails)
                sdaDetails.Dispose()


                If dtDetails.Rows.Count = 0 Then
                    Exit Try
                End If

                RRdata.EventLog1.WriteEntry(dtDetails.Rows.Count.ToString & " candidate records from Candidate Summary script")

                Dim summaryList As New List(Of CandidateSummary)

                Dim arr As String()
                For Each drow As DataRow In dtDetails.Rows
                    ' A NULL YearQualified is written as 0.
                    If drow.IsNull("YearQualified") Then drow("YearQualified") = 0
                    Dim cs As New CandidateSummary() With {.Id = drow("ContactId").ToString,
                                                           .JobTitle = drow("JobTitle").ToString.Trim,
                                                           .Location = drow("Location").ToString.Trim,
                                                           .Service = drow("Discipline").ToString.Trim,
                                                           .YearQualified = CInt(drow("YearQualified")).ToString,
                                                           .Seeking = drow("HomeCity").ToString}

                    ' A NULL Skills leaves the summary's list as Nothing; otherwise the
                    ' comma-separated text is split and each part trimmed.
                    If drow.IsNull("Skills") Then
                        cs.Skills = Nothing
                    Else
                        arr = drow("Skills").ToString.Split(","c)
                        For Each s As String In arr
                            cs.Skills.Add(s.Trim)
                        Next
                    End If

                    summaryList.Add(cs)
                Next

                dtDetails.Dispose()
                checkConnection.Close()

                ' Serialized without indentation and sent as UTF-8 bytes.
                Dim summaryJson As String = JsonConvert.SerializeObject(summaryList, Newtonsoft.Json.Formatting.None)
                jsonBytes = Text.Encoding.UTF8.GetBytes(summaryJson)

                Dim ftpRS As FtpWebRequest = CType(WebRequest.Create("ftp://" & rowDetails("ConnectionString").ToString & "/" & rowDetails("Description").ToString), FtpWebRequest)
                ftpRS.Credentials = New NetworkCredential(rowDetails("LogonName").ToString.Trim, rowDetails("Password").ToString.Trim)
                ftpRS.KeepAlive = False
                ftpRS.UseBinary = False
                ftpRS.Method = WebRequestMethods.Ftp.UploadFile

                Dim setReqStream As IO.Stream = ftpRS.GetRequestStream()
                setReqStream.Write(jsonBytes, 0, jsonBytes.Length)
                setReqStream.Flush()
                setReqStream.Close()
                setReqStream.Dispose()

                RRdata.candidateSummariesSent = True

                RRdata.EventLog1.WriteEntry("Active candidate summaries uploaded to web site server")
            End Using

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("FTP upload candidate summaries error " & ex.ToString)
        End Try

    End Sub

#End Region

#Region "MSMQ Input and Output - Initialisation and error Handling"

    ''' <summary>
    ''' The handler is detached from the failed object first so that object cannot call it again.
    ''' The output object is recreated up to five times, counted in RRdata.MSQOutputErrorCount,
    ''' which nothing in this class resets. With counts 0 to 4 the object restarts, and the next
    ''' error drops it and turns sendViaMSMQ off.
    ''' </summary>
    Private Sub OnMSQOutError()
        RemoveHandler RRdata.MessageOutput.MessagingOutputError, AddressOf OnMSQOutError
        If RRdata.MSQOutputErrorCount < 5 Then
            RRdata.MessageOutput = New MSQOut
            AddHandler RRdata.MessageOutput.MessagingOutputError, AddressOf OnMSQOutError
            RRdata.MSQOutputErrorCount += 1
            RRdata.EventLog1.WriteEntry("MSQ Output process re-started")
        Else

            RRdata.EventLog1.WriteEntry("MSQ Output process suspended")
            RRdata.MessageOutput = Nothing
            RRdata.sendViaMSMQ = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same scheme for input: up to five restarts counted in RRdata.MSQInputErrorCount,
    ''' after which MessageInput is set to Nothing.
    ''' </summary>
    Private Sub OnMSQInError()
        RemoveHandler RRdata.MessageInput.MessagingInputError, AddressOf OnMSQInError
        If RRdata.MSQInputErrorCount < 5 Then
            RRdata.MessageInput = New MSQIn
            AddHandler RRdata.MessageInput.MessagingInputError, AddressOf OnMSQInError
            RRdata.MSQInputErrorCount += 1
        Else
            RRdata.EventLog1.WriteEntry("MSQ Input process suspended")
            RRdata.MessageInput = Nothing
        End If
    End Sub

#End Region

#Region "General Setup Methods"

    ''' <summary>
    ''' Loads the instance's data drive and channel ports from app setting keys numbered 1 to 6, one
    ''' number per instance, plus shared limits. Returns False, which stops the service, when a
    ''' numbered key is missing or the data drive's root is not a logical drive on this machine.
    ''' </summary>
    Private Function ReadConfig() As Boolean
        Try

            Dim appReader As New AppSettingsReader
            ' The default instance gets its database name in OnStart; the others also have it set
            ' here. An unknown instance name reads no numbered keys.
            Select Case instanceName.ToLower
                Case "gartelix"
                    RRdata.dataDrive = appReader.GetValue("DataDrive1", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo1", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo1", GetType(String)).Trim
                Case "jalbedex5"
                    RRdata.dataDrive = appReader.GetValue("DataDrive2", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo2", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo2", GetType(String)).Trim
                    RRdata.dbName = "SelreBex5"
                Case "jalbedex6"
                    RRdata.dataDrive = appReader.GetValue("DataDrive3", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo3", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo3", GetType(String)).Trim
                    RRdata.dbName = "SelreBex6"
                Case "jalbedex7"
                    RRdata.dataDrive = appReader.GetValue("DataDrive4", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo4", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo4", GetType(String)).Trim
                    RRdata.dbName = "SelreBex7"
                Case "jalbedex8"
                    RRdata.dataDrive = appReader.GetValue("DataDrive5", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo5", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo5", GetType(String)).Trim
                    RRdata.dbName = "SelreBex8"
                Case "jalbedex9"
                    RRdata.dataDrive = appReader.GetValue("DataDrive6", GetType(String)).Trim
                    TCPChannelNo = appReader.GetValue("TCPChannelNo6", GetType(String)).Trim
                    HTTPChannelNo = appReader.GetValue("HTTPChannelNo6", GetType(String)).Trim
                    RRdata.dbName = "SelreBex9"
            End Select

            Try

                ' Both values fall back together: if either key is missing or cannot be converted,
                ' CVSearchLimit becomes 1000 and Timer2Interval 20 minutes.
                RRdata.cvSearchLimit = appReader.GetValue("CVSearchLimit", GetType(String)).Trim
                RRdata.Timer2Interval = appReader.GetValue("Timer2Interval", GetType(String)).Trim
            Catch ex As Exception
                RRdata.cvSearchLimit = "1000"
                RRdata.Timer2Interval = 20
            End Try

            Try
                RRdata.QueueLengthAlert = appReader.GetValue("QueueLengthAlert", GetType(String)).Trim
            Catch ex As Exception
                RRdata.QueueLengthAlert = 100
            End Try


            ' A trailing backslash is added because every path in this class is built by appending
            ' to RSFolder. For example, D:\Data becomes D:\Data\, and its root D:\ is then
            ' compared with the logical drives. A UNC path has no drive-letter root and never
            ' matches, so it is rejected.
            If Not RRdata.dataDrive.EndsWith("\") Then RRdata.dataDrive = RRdata.dataDrive & "\"

            Dim driveOK As Boolean = False
            Dim drives() As String = Environment.GetLogicalDrives
            For Each d As String In drives
                If d = Path.GetPathRoot(RRdata.dataDrive) Then driveOK = True
            Next
            If driveOK = False Then
                RRdata.EventLog1.WriteEntry("Data drive not present - Service stopped")
                Return False
            End If

            RRdata.RSFolder = RRdata.dataDrive
            Return True

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("ReadConfig/Service1 " & ex.ToString)
            Return False
        End Try
    End Function

#End Region

#Region "Back-up utility of the database, run by Timer2 once a day"
    ''' <summary>
    ''' Stores the database for this instance into the data drive as selrebex?.bak.
    ''' Copies the backup into a folder for the day of the week, keeping the last seven days
    ''' </summary>
    ''' <remarks>Only runs when the Services table has the LastBackup and BackupTime columns</remarks>
    Friend Sub BackupData()
        ' Backs up once a day, after the ServiceType 6 row's BackupTime (23:00 by default).
        ' dbBackedUp is set when there is nothing to do today, meaning no columns, no row or
        ' LastBackup already today, and also after success; later ticks then return at once until
        ' rollover clears it. A failed BACKUP leaves it unset, so the backup is tried again on the
        ' next tick.
        Try

            If RRdata.dbBackedUp Then Exit Sub

            Dim backupTime As Object = Nothing
            Dim lastBackup As Object = Nothing
            Dim backupFolder As String = ""
            Dim dtBackup As New DataTable
            Dim backupFilePath As String = ""

            Dim backupCheck As SqlCommand
            Dim servicesDevice As String

            If RRdata.dsClientData.Tables("Services").Columns.Contains("LastBackup") And RRdata.dsClientData.Tables("Services").Columns.Contains("BackupTime") Then

                Using sqlconnection2 As New SqlConnection(RRdata.ConnectString)
                    sqlconnection2.Open()
                    Dim sdaBackup As New SqlDataAdapter("Select Description, BackupTime, LastBackup FROM Services Where ServiceType = 6", sqlconnection2)
                    sdaBackup.Fill(dtBackup)
                    sdaBackup.Dispose()
                    sqlconnection2.Close()
                End Using

                If dtBackup.Rows.Count = 0 Then
                    'There is no Services record for backups
                    RRdata.EventLog1.WriteEntry("Backup Data - Backup Services record not found")
                    RRdata.dbBackedUp = 1
                    Exit Try
                End If
                backupFolder = dtBackup.Rows(0)("Description").ToString

                If dtBackup.Rows(0).IsNull("BackupTime") Then
                    backupTime = Date.Parse("2008-01-01 23:00:00")
                Else
                    backupTime = CDate(dtBackup.Rows(0)("BackupTime"))
                End If

                If dtBackup.Rows(0).IsNull("LastBackup") Then
                    lastBackup = Date.Parse("2008-01-01")
                Else
                    lastBackup = CDate(dtBackup.Rows(0)("LastBackup"))
                End If

                If Date.Compare(lastBackup.date, Date.Today.Date) = 0 Then
                    RRdata.dbBackedUp = 1
                    Exit Try
                End If

            Else
                RRdata.dbBackedUp = 1
                Exit Try
            End If

            ' The backup is due when the current hour is past the backup hour, or in the same hour
            ' once its minutes are reached. For 22:30, a tick at 22:29 waits, while ticks at 22:30
            ' and 23:05 run.
            If CDate(backupTime).TimeOfDay.Hours > Date.Now.TimeOfDay.Hours Then Exit Try
            If CDate(backupTime).TimeOfDay.Hours = Date.Now.TimeOfDay.Hours Then
                If CDate(backupTime).TimeOfDay.Minutes > Date.Now.TimeOfDay.Minutes Then Exit Try
            End If
            backupCheck = Nothing
            servicesDevice = Nothing

            Try
                Using sqlconnection2 As New SqlConnection(RRdata.ConnectString)
                    sqlconnection2.Open()

                    ' Looks up the logical backup device and its file path. If the device is
                    ' absent or the lookup fails, servicesDevice stays Nothing and the device is
                    ' created below.
                    backupCheck = New Data.SqlClient.SqlCommand("Select Name From sys.backup_devices Where Name ='RSDataBackup'", sqlconnection2)
                    servicesDevice = backupCheck.ExecuteScalar()
                    backupCheck.Dispose()
                    backupCheck = New Data.SqlClient.SqlCommand("Select physical_name From sys.backup_devices Where Name ='RSDataBackup'", sqlconnection2)
                    backupFilePath = backupCheck.ExecuteScalar()

                    sqlconnection2.Close()
                End Using

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Backup Data - logical device not found")
                servicesDevice = Nothing
            Finally
                If backupCheck IsNot Nothing Then backupCheck.Dispose()
            End Try

            Try
                If servicesDevice Is Nothing Then
                    Using sqlconnection2 As New SqlConnection(RRdata.ConnectString)
                        sqlconnection2.Open()
                        ' Creates a disk dump device pointing at a data-folder file named after
                        ' the database. A creation failure marks the day as done, so there is no
                        ' retry until the next rollover.
                        backupCheck = New Data.SqlClient.SqlCommand("EXEC sp_addumpdevice 'disk', 'RSDataBackup', @physicalName", sqlconnection2)
                        backupCheck.Parameters.AddWithValue("@physicalName", RRdata.RSFolder & RRdata.dbName & ".bak")
                        backupCheck.ExecuteNonQuery()
                        sqlconnection2.Close()
                        backupCheck.Dispose()
                        backupFilePath = RRdata.RSFolder & "\" & RRdata.dbName & ".bak"
                    End Using
                End If

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Backup Data - error creating logical backup device " & backupCheck.CommandText)
                RRdata.dbBackedUp = True
                Exit Sub
            End Try

            'In either case delete the existing backup if it has the same functional name (overwriting does not work all the time)
            If System.IO.File.Exists(backupFilePath) Then System.IO.File.Delete(backupFilePath)

            Try
                Using sqlconnection2 As New SqlConnection(RRdata.ConnectString)
                    sqlconnection2.Open()
                    ' BACKUP without INIT appends a new backup set to an existing device file, so
                    ' deleting the file first keeps one set per file. The command may run for up
                    ' to 20 minutes (1200 s).
                    backupCheck = New Data.SqlClient.SqlCommand("BACKUP DATABASE " & RRdata.dbName & " TO RSDataBackup", sqlconnection2)
                    backupCheck.CommandTimeout = 1200
                    backupCheck.ExecuteNonQuery()
                    Dim updateCmd As New SqlCommand("", sqlconnection2)
                    updateCmd.CommandText = "Update Services Set LastBackup = @lastBackup Where ServiceType = 6"
                    ' LastBackup is written as yyyyMMdd HH:mm:ss; the daily check compares only
                    ' its date part.
                    updateCmd.Parameters.AddWithValue("@lastBackup", Date.Now.ToString("yyyyMMdd") & " " & Date.Now.ToString("HH:mm:ss"))
                    updateCmd.ExecuteNonQuery()
                    sqlconnection2.Close()
                    backupCheck.Dispose()
                    updateCmd.Dispose()
                End Using

                RRdata.dbBackedUp = True

                RRdata.EventLog1.WriteEntry(RRdata.dbName & " has been successfully backed up to data folder.")

                ' Copy the database backup to external storage
                If String.IsNullOrEmpty(backupFolder) = False Then
                    If Not backupFolder.EndsWith("\") Then backupFolder = backupFolder & "\"

                    ' The copy goes into a subfolder named for the weekday, such as Wednesday, so
                    ' seven rolling copies are kept and each is replaced a week later. A copy
                    ' already created today ends the method without copying again.
                    backupFolder += Date.Today.DayOfWeek.ToString

                    If Not System.IO.Directory.Exists(backupFolder) Then System.IO.Directory.CreateDirectory(backupFolder)

                    Dim backupFile As String = backupFolder & "\" & RRdata.dbName & ".bak"
                    If System.IO.File.Exists(backupFile) Then
                        If Date.Compare(System.IO.File.GetCreationTime(backupFile).Date, Date.Today) = 0 Then Exit Sub
                        System.IO.File.Delete(backupFile)
                    End If

                    System.IO.File.Copy(RRdata.RSFolder & RRdata.dbName & ".bak", backupFile)
                    RRdata.EventLog1.WriteEntry(RRdata.dbName & " Database copied to backup folder.")
                End If

            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Backup Data - error in Backup command " & ex.ToString)
            End Try


        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("BackupData error " & ex.ToString)
        End Try

    End Sub

    Private Sub CreateFolders()
        Try
            ' When the program's folder exists under the path with (x86) appended, that path
            ' becomes RRdata.programFiles, which CopyTemplates then uses to find the installed
            ' templates.
            If Directory.Exists(RRdata.programFiles & " (x86)\EVRORO") Then
                RRdata.programFiles &= " (x86)"
            End If

            Dim processing As String
            ' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one; the result is only
            ' logged.
            Select Case IntPtr.Size
                Case 4
                    processing = "32 bit processing"
                Case 8
                    processing = "64 bit processing"
                Case Else
                    processing = ""
            End Select
            RRdata.EventLog1.WriteEntry("Program Files Folder Ref: " & RRdata.programFiles & "  " & processing)

            If Not Directory.Exists(RRdata.RSFolder) Then Directory.CreateDirectory(RRdata.RSFolder)
            If Not Directory.Exists(RRdata.RSFolder & "CVDatabase\") Then Directory.CreateDirectory(RRdata.RSFolder & "CVDatabase\")
            If Not Directory.Exists(RRdata.RSFolder & "CVDatabase\SharpSpring\") Then Directory.CreateDirectory(RRdata.RSFolder & "CVDatabase\SharpSpring\")
            If Not Directory.Exists(RRdata.RSFolder & "CustomData\") Then Directory.CreateDirectory(RRdata.RSFolder & "CustomData\")
            If Not Directory.Exists(RRdata.RSFolder & "CandidatesCVs\") Then Directory.CreateDirectory(RRdata.RSFolder & "CandidatesCVs\")
            If Not Directory.Exists(RRdata.RSFolder & "CVSummaries\") Then Directory.CreateDirectory(RRdata.RSFolder & "CVSummaries\")
            If Not Directory.Exists(RRdata.RSFolder & "Vacancies\") Then Directory.CreateDirectory(RRdata.RSFolder & "Vacancies\")
            If Not Directory.Exists(RRdata.RSFolder & "Deleted\") Then Directory.CreateDirectory(RRdata.RSFolder & "Deleted\")
            If Not Directory.Exists(RRdata.RSFolder & "LogData\") Then Directory.CreateDirectory(RRdata.RSFolder & "LogData\")
            If Not Directory.Exists(RRdata.RSFolder & "DBSync\") Then Directory.CreateDirectory(RRdata.RSFolder & "DBSync\")
            If Not Directory.Exists(RRdata.RSFolder & "NotesText\") Then Directory.CreateDirectory(RRdata.RSFolder & "NotesText\")
            ' The Templates subfolders are created only together with a new Templates folder. GDPR
            ' is checked again on its own, so an existing Templates folder without it still gets
            ' one.
            If Not Directory.Exists(RRdata.RSFolder & "Templates\") Then
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Interviews")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Letters")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Emails")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\CustomForms")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\ControlForms")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Signatures")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\SQLScripts")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Images")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\Documents")
                Directory.CreateDirectory(RRdata.RSFolder & "Templates\GDPR")
            End If
            If Not Directory.Exists(RRdata.RSFolder & "Templates\GDPR") Then Directory.CreateDirectory(RRdata.RSFolder & "Templates\GDPR")
            If Not Directory.Exists(RRdata.RSFolder & "DBUpdates\") Then Directory.CreateDirectory(RRdata.RSFolder & "DBUpdates\")
            If Not Directory.Exists(RRdata.RSFolder & "Registrations\") Then Directory.CreateDirectory(RRdata.RSFolder & "Registrations\")

            ' Templates are copied only after the folders exist, because CopyTemplates writes into
            ' Templates\Letters.
            CopyTemplates()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CreateFolder error " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the ServiceType 0 Services row with an expiry 30 days from today and fixed trial
    ''' values, through a SqlCommandBuilder. OverwriteChanges makes the generated UPDATE match on
    ''' the key alone, and ContinueUpdateOnError keeps Update from throwing on a failed row. When
    ''' there is no row, nothing changes; the connection is disposed in Finally either way.
    ''' </summary>
    Private Sub SetTrialAccess()
        Dim xds As New DataTable
        Dim connection As New SqlConnection(RRdata.ConnectString)
        Dim adp As SqlDataAdapter
        Try
            connection.Open()
            Dim cmd As SqlCommand = connection.CreateCommand()
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder()
            cb.ConflictOption = ConflictOption.OverwriteChanges

            cmd.CommandText = "Select * FROM Services WHERE ServiceType = 0"
            adp = New SqlDataAdapter(cmd)
            cb.DataAdapter = adp
            adp.Fill(xds)
            If xds.Rows.Count = 0 Then
                Exit Sub
            End If

            xds.Rows(0)("ExpiryDate") = Date.Today.AddDays(30)
            xds.Rows(0)("SiteCode") = "0"
            xds.Rows(0)("UsersLicenced") = 1
            xds.Rows(0)("AuthorisationCode") = "000001"
            xds.Rows(0).EndEdit()
            adp.ContinueUpdateOnError = True
            adp.Update(xds)

            adp.Dispose()
            cb.Dispose()
            connection.Close()
            xds.Dispose()
            RRdata.EventLog1.WriteEntry("Recruit Studio - 30 day trial access set up")
        Finally
            If connection IsNot Nothing Then connection.Dispose()
        End Try
    End Sub

    Private Sub SetCVTable()
        ' Defines the CV table's columns in the fixed order Filename, Folder, DateAdded, Assigned,
        ' which SetUpCVTable relies on when it writes by position. CaseSensitive False makes
        ' string comparisons in Select and filters on this table ignore case. Running this twice
        ' would throw, because the columns would already exist.
        RRdata.dtCVs.CaseSensitive = False
        Dim dcCVs As DataColumn

        'add the columns of the CVs table
        dcCVs = New DataColumn()
        dcCVs.DataType = Type.GetType("System.String")
        dcCVs.ColumnName = "Filename"
        RRdata.dtCVs.Columns.Add(dcCVs)

        dcCVs = New DataColumn()
        dcCVs.DataType = Type.GetType("System.String")
        dcCVs.ColumnName = "Folder"
        RRdata.dtCVs.Columns.Add(dcCVs)

        dcCVs = New DataColumn()
        dcCVs.DataType = Type.GetType("System.DateTime")
        dcCVs.ColumnName = "DateAdded"
        RRdata.dtCVs.Columns.Add(dcCVs)

        dcCVs = New DataColumn()
        dcCVs.DataType = Type.GetType("System.Boolean")
        dcCVs.ColumnName = "Assigned"
        RRdata.dtCVs.Columns.Add(dcCVs)
    End Sub

    ''' <summary>
    ''' Populates the CV Database datatable. Does not clear the datatable first 
    ''' </summary>
    ''' <param name="Folder">IO.Directory containing subfolders of CVs to be imported into datatable </param>
    ''' <param name="Assigned">The type of CV, assigned or unassigned, to the added rows </param>
    ''' <remarks></remarks>
    Public Sub SetUpCVTable(ByVal Folder As String, ByVal Assigned As Boolean)
        ' Adds one row per file found one level down, in each subfolder of Folder; files directly
        ' in Folder are not listed. Example: a Folder holding A\x.doc, A\y.doc and B\z.doc adds
        ' three rows with folders A, A and B. A Folder with no subfolders adds nothing.
        Try
            Dim fileDirectory As New IO.DirectoryInfo(Folder)

            Dim folders() As IO.DirectoryInfo
            folders = fileDirectory.GetDirectories
            If folders.Length = 0 Then
                Exit Sub
            End If

            ' BeginLoadData suspends notifications, index maintenance and constraints while rows
            ' are added; EndLoadData restores them once all subfolders have been read.
            RRdata.dtCVs.BeginLoadData()

            For Each fldr As IO.DirectoryInfo In folders
                Dim dirInfo As New IO.DirectoryInfo(fldr.FullName)

                For Each aFile As IO.FileInfo In dirInfo.GetFiles
                    Dim r As DataRow = RRdata.dtCVs.NewRow()
                    r(0) = aFile.Name
                    r(1) = fldr.Name
                    r(2) = aFile.CreationTime.Date
                    r(3) = Assigned
                    RRdata.dtCVs.Rows.Add(r)
                Next
            Next
            RRdata.dtCVs.EndLoadData()
        Catch ex As Exception
            ' Logs through the service's own EventLog property, whose source is the service name,
            ' rather than through RRdata.EventLog1.
            EventLog.WriteEntry("SetCVTable - " & ex.ToString)
        End Try
    End Sub

    Private Sub CopyTemplates()

        Try
            ' Seeds Templates\Letters from the installed program's templates only when no .doc
            ' file is there yet and the installed folder exists. The *.doc pattern also matches
            ' .docx names, because a three-letter extension pattern matches longer extensions. A
            ' copy whose target already exists throws, which ends the copying with a logged error.
            If Directory.Exists(RRdata.RSFolder & "Templates\Letters") AndAlso Directory.GetFiles(RRdata.RSFolder & "Templates\Letters", "*.doc").Length > 0 Then Exit Sub
            If Not Directory.Exists(RRdata.programFiles & "\EVRORO\JalbeDex2\Templates") Then Exit Sub

            Directory.CreateDirectory(RRdata.RSFolder & "Templates")
            Dim templates() As String
            templates = Directory.GetFiles(RRdata.programFiles & "\EVRORO\JalbeDex2\Templates\Letters", "*.doc")
            For Each template As String In templates
                File.Copy(template, RRdata.RSFolder & "Templates\Letters\" & Path.GetFileName(template))
            Next
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CopyTemplates error " & ex.ToString)
        End Try
    End Sub


#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        ' Timer1 and Timer2 are created here because InitializeComponent creates only Timer3;
        ' assigning the WithEvents fields connects their Handles clauses. Timer4 is created later,
        ' in OnStart, and only when it is needed.
        Timer1 = New Timers.Timer
        Timer2 = New Timers.Timer

        InitializeComponent()
    End Sub

    'UserService overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' The main entry point for the process
    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' Registers the single service with the service control manager; ServiceBase.Run blocks
        ' until the service has stopped.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Service1}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Timer1 stops the service after a startup failure, Timer2 runs housekeeping, Timer4 runs the
    ''' periodic vacancy upload, and Timer3 runs the one-time deferred setup. The Handles clauses
    ''' follow whichever timer object each field currently holds.
    ''' </summary>
    Public WithEvents Timer1 As System.Timers.Timer
    Private WithEvents Timer2 As System.Timers.Timer
    Public WithEvents Timer4 As System.Timers.Timer
    Friend WithEvents Timer3 As System.Timers.Timer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Timer3 = New System.Timers.Timer()
        CType(Me.Timer3, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Timer3
        '
        Me.Timer3.AutoReset = False
        Me.Timer3.Interval = 10000.0R
        '
        'Service1
        '
        Me.ServiceName = "GarteLix"
        CType(Me.Timer3, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
End Class
