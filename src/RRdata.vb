Imports System.Data
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Diagnostics
Imports System.ServiceProcess
Imports System.Configuration.Install
Imports System.Messaging

''' <summary>
''' Module-level state shared by the service: connection string, event log, folders and working
''' tables.
''' </summary>
Module RRdata

    ''' <summary>
    ''' These fields are module members, so each exists once per process and is visible to every
    ''' caller in the assembly, with Public ones reachable from other assemblies too.
    ''' </summary>
    Public dsDatabase As DataSet
    Public dsClientData As DataSet
    Friend dsSubSet As DataSet
    Public dsInvoices As DataSet
    Public ServiceRef As Service1
    Public dayNumber As Integer
    Public dataTables As ArrayList
    ''' <summary>
    ''' dtCVs is created at module load with only its table name. This module adds no columns to it.
    ''' </summary>
    Friend dtCVs As New DataTable("CVs")
    Public dtReconcile As DataTable
    Public autoSkillInProgress As Boolean = False
    Public syncTimer2 As Integer = 0
    Public websiteUpdated As Boolean = False
    Public CVWatch As RSFileWatcher
    Public retrieveContactLogs As Boolean = True
    Public applyTeamRules As Boolean = False
    Public gdprEnabled As Boolean = False
    Public deleteOnDeclined As Boolean = False
    Public EventLog1 As System.Diagnostics.EventLog
    Public ConnectString As String
    Public Timer2Interval As Integer = 20
    Friend setRestricted As Boolean = False
    Public statusDurationLog As Boolean = False
    Public candidateSummariesSent As Boolean = False
    Public updateTables As List(Of String)
    Public notWorkingStatus As Boolean = False
    ''' <summary>
    ''' Both index tables are created empty at module load. TableSetup gives them their columns, so
    ''' they hold no schema until it runs.
    ''' </summary>
    Public dtContactsIndex As New DataTable("ContactsIndex")
    Public dtCompaniesIndex As New DataTable("CompaniesIndex")
    Public hasRestricted As Boolean = False
    ''' <summary>
    ''' RandomNo is a single shared instance created at load and used by every caller that reads
    ''' this field.
    ''' </summary>
    Public RandomNo As New MsdnMag.CryptoRandom()
    Public hasAccessList As Boolean = False
    ''' <summary>
    ''' The limit is kept as the string "1000", so a caller that needs a number must convert it.
    ''' </summary>
    Public cvSearchLimit As String = "1000"
    Public inputQueue As String
    Public AlertMailer As SMTPMailer
    ''' <summary>
    ''' TableSetup copies these names into mustCheck.
    ''' </summary>
    Public tablesToCheck() As String = {"Contacts", "Companies", "Vacancies", "CandidatesList2", "OperativesTime", "Contracts2", "BankDetails", "CandidateRefs"}

    ''' <summary>
    ''' mustCheck starts empty. After one TableSetup call it holds the eight names from
    ''' tablesToCheck, in the same order.
    ''' </summary>
    Public mustCheck As New ArrayList
    Public alClientList As New ArrayList
    Public bAccessCodeValid As Boolean = False
    Public iSiteCode As Integer = 0
    Public dbBackedUp As Boolean = False
    Public dbName As String = "SelreBex2"
    ''' <summary>
    ''' MSGQueue is Nothing until something assigns it. Nothing in this module creates it.
    ''' </summary>
    Public MSGQueue As Queue
    Public msqOn As Boolean = False
    Public bReceiveMessages As Boolean
    Public messagesSent As Integer = 0
    Public messagesReceived As Integer = 0
    ''' <summary>
    ''' A bound of 10 gives eleven slots, indexed 0 to 10.
    ''' </summary>
    Public outputQ(10) As MessageQueue
    Public msqTimerInterval As Integer = 10
    Public syncPoint As Integer = 0
    Public sendViaMSMQ As Boolean = False
    Public receiveViaMSMQ As Boolean = False
    Public sendCommandMSMQ As Boolean = False
    ''' <summary>
    ''' Both message objects start as Nothing, so callers must check for Nothing before using either
    ''' one.
    ''' </summary>
    Public MessageInput As MSQIn = Nothing
    Public MessageOutput As MSQOut = Nothing
    ''' <summary>
    ''' Both error counters start at zero. Nothing in this module increments or resets them.
    ''' </summary>
    Public MSQInputErrorCount As Integer = 0
    Public MSQOutputErrorCount As Integer = 0
    Public QueueLengthAlert As Integer = 100
    Public readAWSQueue As Boolean = False
    ''' <summary>
    ''' The queue names default to the empty string rather than Nothing.
    ''' </summary>
    Public availQueueName As String = ""
    Public readRegQueue As Boolean = False
    Public regQueueName As String = ""



    ''' <summary>
    ''' urlContactExport defaults to Nothing, while the other two URLs default to "". In VB,
    ''' comparing a String with = "" gives True for both Nothing and "", but calling a method on
    ''' urlContactExport before it is assigned throws.
    ''' </summary>
    Public urlAWSGP As String = ""
    Public urlContactExport As String
    Public urlContactImport As String = ""
    Public sendRPMData As Boolean = True

    ''' <summary>
    ''' GetUpdateFile looks for schema files in a folder below this path.
    ''' </summary>
    Public programFiles As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
    ''' <summary>
    ''' The trailing backslash is required because callers append paths directly. A Ref of
    ''' "Docs\a.pdf" becomes "C:\RecruitStudio\Docs\a.pdf".
    ''' </summary>
    Public RSFolder As String = "C:\RecruitStudio\"
    ''' <summary>
    ''' dataDrive ends with a backslash, as RSFolder does. backupDrive starts empty.
    ''' </summary>
    Public dataDrive As String = "C:\"
    Public backupDrive As String = ""
    Public sRemoteConfig As String
    Public IsSolneVex As Boolean = False
    Public IsGarvato As Boolean = False

    ''' <summary>
    ''' Must run only once. dtContactsIndex and dtCompaniesIndex are created at module load, so a
    ''' second call adds duplicate column names and throws. mustCheck would also gain duplicate
    ''' entries.
    ''' </summary>
    Public Sub TableSetup()
        ' Each name is appended with no check for duplicates, so the eight names become eight
        ' entries per call.
        For Each t As String In tablesToCheck
            mustCheck.Add(t)
        Next

        ' Unlike the index tables, dtReconcile is rebuilt on each call.
        dtReconcile = New DataTable("Violations")
        Dim dcViolations(1) As DataColumn
        Dim col As DataColumn
        ' A new DataColumn is created before each Add because a column can belong to only one
        ' DataTable. Adding the same instance a second time throws.
        col = New DataColumn()
        ' Type.GetType resolves core types such as System.String from their full names without an
        ' assembly qualifier.
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "TableName"
        ' Columns are added in order, so ordinals in Violations run from TableName at 0 to
        ' ErrorType at 7. Code that reads columns by index depends on this order.
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "ColumnName"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        ' This column holds System.Type values.
        col.DataType = System.Type.GetType("System.Type")
        col.ColumnName = "Type"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        ' Object columns accept a value of any type.
        col.DataType = System.Type.GetType("System.Object")
        col.ColumnName = "CurrentValue"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Object")
        col.ColumnName = "dbValue"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "ItemId"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Description"
        dtReconcile.Columns.Add(col)

        col = New DataColumn()
        ' Values stored in ErrorType are converted to Int32. A value that cannot be converted
        ' makes the assignment throw.
        col.DataType = System.Type.GetType("System.Int32")
        col.ColumnName = "ErrorType"
        dtReconcile.Columns.Add(col)

        ' Column layout of ContactsIndex.
        col = New DataColumn()
        ' ContactsIndex ends up with twelve columns, running from ContactId at 0 to Location at
        ' 11.
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "ContactId"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        ' Descriptor is the only Int32 column in ContactsIndex. All of its other columns are
        ' String apart from the Boolean Restricted column.
        col.DataType = System.Type.GetType("System.Int32")
        col.ColumnName = "Descriptor"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DisplayName"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Type"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "UserName"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "LastName"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Company"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "JobTitle"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Postcode"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        ' Restricted takes True or False, or DBNull when a row leaves it unset.
        col.DataType = System.Type.GetType("System.Boolean")
        col.ColumnName = "Restricted"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        ' AccessList is a plain String column. Any structure inside its values is left to the code
        ' that fills or reads it.
        col.ColumnName = "AccessList"
        dtContactsIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Location"
        dtContactsIndex.Columns.Add(col)

        ' Column layout of CompaniesIndex.
        col = New DataColumn()
        ' CompaniesIndex gets six columns, running from CompanyId at 0 to AccessList at 5.
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "CompanyId"
        dtCompaniesIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "CompanyName"
        dtCompaniesIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Sector"
        dtCompaniesIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Location"
        dtCompaniesIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Boolean")
        ' Restricted and AccessList have the same names and types in both index tables. A filter
        ' written against those two columns therefore works unchanged on either table.
        col.ColumnName = "Restricted"
        dtCompaniesIndex.Columns.Add(col)

        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "AccessList"
        dtCompaniesIndex.Columns.Add(col)

    End Sub

End Module
