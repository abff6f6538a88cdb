Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As SelreBex2DataSet1) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._addressesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._addressesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._attachmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._attachmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._availabilityTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._availabilityTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._bankDetailsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bankDetailsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._blacklistsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._blacklistsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._bookedFeesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bookedFeesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._branchCompaniesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._branchCompaniesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._candidateRefsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._candidateRefsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._candidatesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._candidatesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._candidatesList2TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._candidatesList2TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._certificatesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._certificatesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._certificationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._certificationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._clientTermsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._clientTermsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._collectionsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._collectionsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._companiesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._companiesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._complianceTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._complianceTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._contactsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._contactsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._contactStatusTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._contactStatusTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._contractorsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._contractorsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._contracts2TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._contracts2TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._countiesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._countiesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._countriesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._countriesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._desktopTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._desktopTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._diaryTableTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._diaryTableTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._disbursementsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._disbursementsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._disciplinesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._disciplinesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._employmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._employmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._geoPostcodesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._geoPostcodesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._geoPostcodesDTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._geoPostcodesDTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._geoPostcodesUSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._geoPostcodesUSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._hotListsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._hotListsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._interviewsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._interviewsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._invoiceItemsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._invoiceItemsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._invoicesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._invoicesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._jobTitlesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._jobTitlesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._journalTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._journalTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._leadsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._leadsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._locationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._locationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._logDataTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logDataTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._logDataIndexTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logDataIndexTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._logItemsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logItemsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._logNotes2TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logNotes2TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._logsArchiveTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._logsArchiveTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._marketMapTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._marketMapTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._notesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._notesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._offersTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._offersTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._officesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._officesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._operativesTimeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._operativesTimeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pendingContractsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pendingContractsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._placementsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._placementsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._profileInstancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._profileInstancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._profilesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._profilesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._queryTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._queryTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rateInstancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rateInstancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._ratesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._ratesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._searchesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._searchesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._searchItemsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._searchItemsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sectorInstancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sectorInstancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sectorsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sectorsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._segmentsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._segmentsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._servicesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._servicesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._settingsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._settingsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sgmtInstancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sgmtInstancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._shiftsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._shiftsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._skillAliasesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skillAliasesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._skillInstancesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skillInstancesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._skillsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skillsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sMSTextsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sMSTextsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._staffDaysTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._staffDaysTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._statusTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._statusTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._subLocationsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._subLocationsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._teamsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._teamsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._timeRegisterTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._timeRegisterTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._titlesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._titlesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._typesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._typesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._userActivitiesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._userActivitiesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._usersTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._usersTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._vacanciesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._vacanciesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._webVacanciesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._webVacanciesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterMana"& _ 
                        "ger TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If (CType((workConnection.State And Global.System.Data.ConnectionState.Broken),Global.System.Data.ConnectionState) = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transa"& _ 
                        "ctions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)()
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)()
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                '
                If (Not (Me._addressesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._addressesTableAdapter, Me._addressesTableAdapter.Connection)
                    Me._addressesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._addressesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._addressesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._addressesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._addressesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._attachmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._attachmentsTableAdapter, Me._attachmentsTableAdapter.Connection)
                    Me._attachmentsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._attachmentsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._attachmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._attachmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._attachmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._availabilityTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._availabilityTableAdapter, Me._availabilityTableAdapter.Connection)
                    Me._availabilityTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._availabilityTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._availabilityTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._availabilityTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._availabilityTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bankDetailsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bankDetailsTableAdapter, Me._bankDetailsTableAdapter.Connection)
                    Me._bankDetailsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._bankDetailsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._bankDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bankDetailsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bankDetailsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._blacklistsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._blacklistsTableAdapter, Me._blacklistsTableAdapter.Connection)
                    Me._blacklistsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._blacklistsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._blacklistsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._blacklistsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._blacklistsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bookedFeesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bookedFeesTableAdapter, Me._bookedFeesTableAdapter.Connection)
                    Me._bookedFeesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._bookedFeesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._bookedFeesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bookedFeesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bookedFeesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._branchCompaniesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._branchCompaniesTableAdapter, Me._branchCompaniesTableAdapter.Connection)
                    Me._branchCompaniesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._branchCompaniesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._branchCompaniesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._branchCompaniesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._branchCompaniesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._candidateRefsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._candidateRefsTableAdapter, Me._candidateRefsTableAdapter.Connection)
                    Me._candidateRefsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._candidateRefsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._candidateRefsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._candidateRefsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._candidateRefsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._candidatesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._candidatesTableAdapter, Me._candidatesTableAdapter.Connection)
                    Me._candidatesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._candidatesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._candidatesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._candidatesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._candidatesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._candidatesList2TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._candidatesList2TableAdapter, Me._candidatesList2TableAdapter.Connection)
                    Me._candidatesList2TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._candidatesList2TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._candidatesList2TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._candidatesList2TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._candidatesList2TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._certificatesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._certificatesTableAdapter, Me._certificatesTableAdapter.Connection)
                    Me._certificatesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._certificatesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._certificatesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._certificatesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._certificatesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._certificationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._certificationsTableAdapter, Me._certificationsTableAdapter.Connection)
                    Me._certificationsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._certificationsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._certificationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._certificationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._certificationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._clientTermsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._clientTermsTableAdapter, Me._clientTermsTableAdapter.Connection)
                    Me._clientTermsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._clientTermsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._clientTermsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._clientTermsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._clientTermsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._collectionsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._collectionsTableAdapter, Me._collectionsTableAdapter.Connection)
                    Me._collectionsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._collectionsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._collectionsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._collectionsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._collectionsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._companiesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._companiesTableAdapter, Me._companiesTableAdapter.Connection)
                    Me._companiesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._companiesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._companiesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._companiesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._companiesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._complianceTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._complianceTableAdapter, Me._complianceTableAdapter.Connection)
                    Me._complianceTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._complianceTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._complianceTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._complianceTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._complianceTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._contactsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._contactsTableAdapter, Me._contactsTableAdapter.Connection)
                    Me._contactsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._contactsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._contactsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._contactsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._contactsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._contactStatusTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._contactStatusTableAdapter, Me._contactStatusTableAdapter.Connection)
                    Me._contactStatusTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._contactStatusTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._contactStatusTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._contactStatusTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._contactStatusTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._contractorsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._contractorsTableAdapter, Me._contractorsTableAdapter.Connection)
                    Me._contractorsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._contractorsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._contractorsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._contractorsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._contractorsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._contracts2TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._contracts2TableAdapter, Me._contracts2TableAdapter.Connection)
                    Me._contracts2TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._contracts2TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._contracts2TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._contracts2TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._contracts2TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._countiesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._countiesTableAdapter, Me._countiesTableAdapter.Connection)
                    Me._countiesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._countiesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._countiesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._countiesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._countiesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._countriesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._countriesTableAdapter, Me._countriesTableAdapter.Connection)
                    Me._countriesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._countriesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._countriesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._countriesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._countriesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._desktopTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._desktopTableAdapter, Me._desktopTableAdapter.Connection)
                    Me._desktopTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._desktopTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._desktopTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._desktopTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._desktopTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._diaryTableTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._diaryTableTableAdapter, Me._diaryTableTableAdapter.Connection)
                    Me._diaryTableTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._diaryTableTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._diaryTableTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._diaryTableTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._diaryTableTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._disbursementsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._disbursementsTableAdapter, Me._disbursementsTableAdapter.Connection)
                    Me._disbursementsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._disbursementsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._disbursementsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._disbursementsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._disbursementsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._disciplinesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._disciplinesTableAdapter, Me._disciplinesTableAdapter.Connection)
                    Me._disciplinesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._disciplinesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._disciplinesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._disciplinesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._disciplinesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._employmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._employmentsTableAdapter, Me._employmentsTableAdapter.Connection)
                    Me._employmentsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._employmentsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._employmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._employmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._employmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._geoPostcodesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._geoPostcodesTableAdapter, Me._geoPostcodesTableAdapter.Connection)
                    Me._geoPostcodesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._geoPostcodesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._geoPostcodesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._geoPostcodesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._geoPostcodesDTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._geoPostcodesDTableAdapter, Me._geoPostcodesDTableAdapter.Connection)
                    Me._geoPostcodesDTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesDTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._geoPostcodesDTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._geoPostcodesDTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._geoPostcodesDTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._geoPostcodesUSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._geoPostcodesUSTableAdapter, Me._geoPostcodesUSTableAdapter.Connection)
                    Me._geoPostcodesUSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesUSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._geoPostcodesUSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._geoPostcodesUSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._geoPostcodesUSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._hotListsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._hotListsTableAdapter, Me._hotListsTableAdapter.Connection)
                    Me._hotListsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._hotListsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._hotListsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._hotListsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._hotListsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._interviewsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._interviewsTableAdapter, Me._interviewsTableAdapter.Connection)
                    Me._interviewsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._interviewsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._interviewsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._interviewsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._interviewsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._invoiceItemsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._invoiceItemsTableAdapter, Me._invoiceItemsTableAdapter.Connection)
                    Me._invoiceItemsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._invoiceItemsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._invoiceItemsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._invoiceItemsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._invoiceItemsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._invoicesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._invoicesTableAdapter, Me._invoicesTableAdapter.Connection)
                    Me._invoicesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._invoicesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._invoicesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._invoicesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._invoicesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._jobTitlesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._jobTitlesTableAdapter, Me._jobTitlesTableAdapter.Connection)
                    Me._jobTitlesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._jobTitlesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._jobTitlesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._jobTitlesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._jobTitlesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._journalTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._journalTableAdapter, Me._journalTableAdapter.Connection)
                    Me._journalTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._journalTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._journalTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._journalTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._journalTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._leadsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._leadsTableAdapter, Me._leadsTableAdapter.Connection)
                    Me._leadsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._leadsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._leadsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._leadsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._leadsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._locationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._locationsTableAdapter, Me._locationsTableAdapter.Connection)
                    Me._locationsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._locationsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._locationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._locationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._locationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logDataTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logDataTableAdapter, Me._logDataTableAdapter.Connection)
                    Me._logDataTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._logDataTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._logDataTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logDataTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logDataTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logDataIndexTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logDataIndexTableAdapter, Me._logDataIndexTableAdapter.Connection)
                    Me._logDataIndexTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._logDataIndexTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._logDataIndexTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logDataIndexTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logDataIndexTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logItemsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logItemsTableAdapter, Me._logItemsTableAdapter.Connection)
                    Me._logItemsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._logItemsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._logItemsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logItemsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logItemsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logNotes2TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logNotes2TableAdapter, Me._logNotes2TableAdapter.Connection)
                    Me._logNotes2TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._logNotes2TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._logNotes2TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logNotes2TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logNotes2TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._logsArchiveTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._logsArchiveTableAdapter, Me._logsArchiveTableAdapter.Connection)
                    Me._logsArchiveTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._logsArchiveTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._logsArchiveTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._logsArchiveTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._logsArchiveTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._marketMapTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._marketMapTableAdapter, Me._marketMapTableAdapter.Connection)
                    Me._marketMapTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._marketMapTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._marketMapTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._marketMapTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._marketMapTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._notesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._notesTableAdapter, Me._notesTableAdapter.Connection)
                    Me._notesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._notesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._notesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._notesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._notesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._offersTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._offersTableAdapter, Me._offersTableAdapter.Connection)
                    Me._offersTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._offersTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._offersTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._offersTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._offersTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._officesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._officesTableAdapter, Me._officesTableAdapter.Connection)
                    Me._officesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._officesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._officesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._officesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._officesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._operativesTimeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._operativesTimeTableAdapter, Me._operativesTimeTableAdapter.Connection)
                    Me._operativesTimeTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._operativesTimeTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._operativesTimeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._operativesTimeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._operativesTimeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pendingContractsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pendingContractsTableAdapter, Me._pendingContractsTableAdapter.Connection)
                    Me._pendingContractsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pendingContractsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pendingContractsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pendingContractsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pendingContractsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._placementsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._placementsTableAdapter, Me._placementsTableAdapter.Connection)
                    Me._placementsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._placementsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._placementsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._placementsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._placementsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._profileInstancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._profileInstancesTableAdapter, Me._profileInstancesTableAdapter.Connection)
                    Me._profileInstancesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._profileInstancesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._profileInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._profileInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._profileInstancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._profilesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._profilesTableAdapter, Me._profilesTableAdapter.Connection)
                    Me._profilesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._profilesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._profilesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._profilesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._profilesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._queryTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._queryTableAdapter, Me._queryTableAdapter.Connection)
                    Me._queryTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._queryTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._queryTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._queryTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._queryTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rateInstancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rateInstancesTableAdapter, Me._rateInstancesTableAdapter.Connection)
                    Me._rateInstancesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rateInstancesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rateInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rateInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rateInstancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._ratesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._ratesTableAdapter, Me._ratesTableAdapter.Connection)
                    Me._ratesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._ratesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._ratesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._ratesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._ratesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._searchesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._searchesTableAdapter, Me._searchesTableAdapter.Connection)
                    Me._searchesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._searchesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._searchesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._searchesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._searchesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._searchItemsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._searchItemsTableAdapter, Me._searchItemsTableAdapter.Connection)
                    Me._searchItemsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._searchItemsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._searchItemsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._searchItemsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._searchItemsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sectorInstancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sectorInstancesTableAdapter, Me._sectorInstancesTableAdapter.Connection)
                    Me._sectorInstancesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sectorInstancesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sectorInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sectorInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sectorInstancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sectorsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sectorsTableAdapter, Me._sectorsTableAdapter.Connection)
                    Me._sectorsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sectorsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sectorsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sectorsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sectorsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._segmentsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._segmentsTableAdapter, Me._segmentsTableAdapter.Connection)
                    Me._segmentsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._segmentsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._segmentsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._segmentsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._segmentsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._servicesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._servicesTableAdapter, Me._servicesTableAdapter.Connection)
                    Me._servicesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._servicesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._servicesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._servicesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._servicesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._settingsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._settingsTableAdapter, Me._settingsTableAdapter.Connection)
                    Me._settingsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._settingsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._settingsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._settingsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._settingsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sgmtInstancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sgmtInstancesTableAdapter, Me._sgmtInstancesTableAdapter.Connection)
                    Me._sgmtInstancesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sgmtInstancesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sgmtInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sgmtInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sgmtInstancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._shiftsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._shiftsTableAdapter, Me._shiftsTableAdapter.Connection)
                    Me._shiftsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._shiftsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._shiftsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._shiftsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._shiftsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skillAliasesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skillAliasesTableAdapter, Me._skillAliasesTableAdapter.Connection)
                    Me._skillAliasesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._skillAliasesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._skillAliasesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skillAliasesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skillAliasesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skillInstancesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skillInstancesTableAdapter, Me._skillInstancesTableAdapter.Connection)
                    Me._skillInstancesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._skillInstancesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._skillInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skillInstancesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skillInstancesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skillsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skillsTableAdapter, Me._skillsTableAdapter.Connection)
                    Me._skillsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._skillsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._skillsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skillsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skillsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sMSTextsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sMSTextsTableAdapter, Me._sMSTextsTableAdapter.Connection)
                    Me._sMSTextsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sMSTextsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sMSTextsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sMSTextsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sMSTextsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._staffDaysTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._staffDaysTableAdapter, Me._staffDaysTableAdapter.Connection)
                    Me._staffDaysTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._staffDaysTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._staffDaysTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._staffDaysTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._staffDaysTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._statusTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._statusTableAdapter, Me._statusTableAdapter.Connection)
                    Me._statusTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._statusTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._statusTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._statusTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._statusTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._subLocationsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._subLocationsTableAdapter, Me._subLocationsTableAdapter.Connection)
                    Me._subLocationsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._subLocationsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._subLocationsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._subLocationsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._subLocationsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._teamsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._teamsTableAdapter, Me._teamsTableAdapter.Connection)
                    Me._teamsTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._teamsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._teamsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._teamsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._teamsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._timeRegisterTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._timeRegisterTableAdapter, Me._timeRegisterTableAdapter.Connection)
                    Me._timeRegisterTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._timeRegisterTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._timeRegisterTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._timeRegisterTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._timeRegisterTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._titlesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._titlesTableAdapter, Me._titlesTableAdapter.Connection)
                    Me._titlesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._titlesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._titlesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._titlesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._titlesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._typesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._typesTableAdapter, Me._typesTableAdapter.Connection)
                    Me._typesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._typesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._typesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._typesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._typesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._userActivitiesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._userActivitiesTableAdapter, Me._userActivitiesTableAdapter.Connection)
                    Me._userActivitiesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._userActivitiesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._userActivitiesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._userActivitiesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._userActivitiesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._usersTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._usersTableAdapter, Me._usersTableAdapter.Connection)
                    Me._usersTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._usersTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._usersTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._usersTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._usersTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._vacanciesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._vacanciesTableAdapter, Me._vacanciesTableAdapter.Connection)
                    Me._vacanciesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._vacanciesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._vacanciesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._vacanciesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._vacanciesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._webVacanciesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._webVacanciesTableAdapter, Me._webVacanciesTableAdapter.Connection)
                    Me._webVacanciesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._webVacanciesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._webVacanciesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._webVacanciesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._webVacanciesTableAdapter.Adapter)
                    End If
                End If
                '
                '---- Perform updates -----------
                '
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '
                '---- Commit updates -----------
                '
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows() As Global.System.Data.DataRow = New Global.System.Data.DataRow((allAddedRows.Count) - 1) {}
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._addressesTableAdapter) Is Nothing) Then
                    Me._addressesTableAdapter.Connection = CType(revertConnections(Me._addressesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._addressesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._attachmentsTableAdapter) Is Nothing) Then
                    Me._attachmentsTableAdapter.Connection = CType(revertConnections(Me._attachmentsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._attachmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._availabilityTableAdapter) Is Nothing) Then
                    Me._availabilityTableAdapter.Connection = CType(revertConnections(Me._availabilityTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._availabilityTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bankDetailsTableAdapter) Is Nothing) Then
                    Me._bankDetailsTableAdapter.Connection = CType(revertConnections(Me._bankDetailsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._bankDetailsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._blacklistsTableAdapter) Is Nothing) Then
                    Me._blacklistsTableAdapter.Connection = CType(revertConnections(Me._blacklistsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._blacklistsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bookedFeesTableAdapter) Is Nothing) Then
                    Me._bookedFeesTableAdapter.Connection = CType(revertConnections(Me._bookedFeesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._bookedFeesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._branchCompaniesTableAdapter) Is Nothing) Then
                    Me._branchCompaniesTableAdapter.Connection = CType(revertConnections(Me._branchCompaniesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._branchCompaniesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._candidateRefsTableAdapter) Is Nothing) Then
                    Me._candidateRefsTableAdapter.Connection = CType(revertConnections(Me._candidateRefsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._candidateRefsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._candidatesTableAdapter) Is Nothing) Then
                    Me._candidatesTableAdapter.Connection = CType(revertConnections(Me._candidatesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._candidatesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._candidatesList2TableAdapter) Is Nothing) Then
                    Me._candidatesList2TableAdapter.Connection = CType(revertConnections(Me._candidatesList2TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._candidatesList2TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._certificatesTableAdapter) Is Nothing) Then
                    Me._certificatesTableAdapter.Connection = CType(revertConnections(Me._certificatesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._certificatesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._certificationsTableAdapter) Is Nothing) Then
                    Me._certificationsTableAdapter.Connection = CType(revertConnections(Me._certificationsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._certificationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._clientTermsTableAdapter) Is Nothing) Then
                    Me._clientTermsTableAdapter.Connection = CType(revertConnections(Me._clientTermsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._clientTermsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._collectionsTableAdapter) Is Nothing) Then
                    Me._collectionsTableAdapter.Connection = CType(revertConnections(Me._collectionsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._collectionsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._companiesTableAdapter) Is Nothing) Then
                    Me._companiesTableAdapter.Connection = CType(revertConnections(Me._companiesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._companiesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._complianceTableAdapter) Is Nothing) Then
                    Me._complianceTableAdapter.Connection = CType(revertConnections(Me._complianceTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._complianceTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._contactsTableAdapter) Is Nothing) Then
                    Me._contactsTableAdapter.Connection = CType(revertConnections(Me._contactsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._contactsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._contactStatusTableAdapter) Is Nothing) Then
                    Me._contactStatusTableAdapter.Connection = CType(revertConnections(Me._contactStatusTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._contactStatusTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._contractorsTableAdapter) Is Nothing) Then
                    Me._contractorsTableAdapter.Connection = CType(revertConnections(Me._contractorsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._contractorsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._contracts2TableAdapter) Is Nothing) Then
                    Me._contracts2TableAdapter.Connection = CType(revertConnections(Me._contracts2TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._contracts2TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._countiesTableAdapter) Is Nothing) Then
                    Me._countiesTableAdapter.Connection = CType(revertConnections(Me._countiesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._countiesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._countriesTableAdapter) Is Nothing) Then
                    Me._countriesTableAdapter.Connection = CType(revertConnections(Me._countriesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._countriesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._desktopTableAdapter) Is Nothing) Then
                    Me._desktopTableAdapter.Connection = CType(revertConnections(Me._desktopTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._desktopTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._diaryTableTableAdapter) Is Nothing) Then
                    Me._diaryTableTableAdapter.Connection = CType(revertConnections(Me._diaryTableTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._diaryTableTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._disbursementsTableAdapter) Is Nothing) Then
                    Me._disbursementsTableAdapter.Connection = CType(revertConnections(Me._disbursementsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._disbursementsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._disciplinesTableAdapter) Is Nothing) Then
                    Me._disciplinesTableAdapter.Connection = CType(revertConnections(Me._disciplinesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._disciplinesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._employmentsTableAdapter) Is Nothing) Then
                    Me._employmentsTableAdapter.Connection = CType(revertConnections(Me._employmentsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._employmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._geoPostcodesTableAdapter) Is Nothing) Then
                    Me._geoPostcodesTableAdapter.Connection = CType(revertConnections(Me._geoPostcodesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._geoPostcodesDTableAdapter) Is Nothing) Then
                    Me._geoPostcodesDTableAdapter.Connection = CType(revertConnections(Me._geoPostcodesDTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesDTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._geoPostcodesUSTableAdapter) Is Nothing) Then
                    Me._geoPostcodesUSTableAdapter.Connection = CType(revertConnections(Me._geoPostcodesUSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._geoPostcodesUSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._hotListsTableAdapter) Is Nothing) Then
                    Me._hotListsTableAdapter.Connection = CType(revertConnections(Me._hotListsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._hotListsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._interviewsTableAdapter) Is Nothing) Then
                    Me._interviewsTableAdapter.Connection = CType(revertConnections(Me._interviewsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._interviewsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._invoiceItemsTableAdapter) Is Nothing) Then
                    Me._invoiceItemsTableAdapter.Connection = CType(revertConnections(Me._invoiceItemsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._invoiceItemsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._invoicesTableAdapter) Is Nothing) Then
                    Me._invoicesTableAdapter.Connection = CType(revertConnections(Me._invoicesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._invoicesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._jobTitlesTableAdapter) Is Nothing) Then
                    Me._jobTitlesTableAdapter.Connection = CType(revertConnections(Me._jobTitlesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._jobTitlesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._journalTableAdapter) Is Nothing) Then
                    Me._journalTableAdapter.Connection = CType(revertConnections(Me._journalTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._journalTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._leadsTableAdapter) Is Nothing) Then
                    Me._leadsTableAdapter.Connection = CType(revertConnections(Me._leadsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._leadsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._locationsTableAdapter) Is Nothing) Then
                    Me._locationsTableAdapter.Connection = CType(revertConnections(Me._locationsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._locationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logDataTableAdapter) Is Nothing) Then
                    Me._logDataTableAdapter.Connection = CType(revertConnections(Me._logDataTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._logDataTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logDataIndexTableAdapter) Is Nothing) Then
                    Me._logDataIndexTableAdapter.Connection = CType(revertConnections(Me._logDataIndexTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._logDataIndexTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logItemsTableAdapter) Is Nothing) Then
                    Me._logItemsTableAdapter.Connection = CType(revertConnections(Me._logItemsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._logItemsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logNotes2TableAdapter) Is Nothing) Then
                    Me._logNotes2TableAdapter.Connection = CType(revertConnections(Me._logNotes2TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._logNotes2TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._logsArchiveTableAdapter) Is Nothing) Then
                    Me._logsArchiveTableAdapter.Connection = CType(revertConnections(Me._logsArchiveTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._logsArchiveTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._marketMapTableAdapter) Is Nothing) Then
                    Me._marketMapTableAdapter.Connection = CType(revertConnections(Me._marketMapTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._marketMapTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._notesTableAdapter) Is Nothing) Then
                    Me._notesTableAdapter.Connection = CType(revertConnections(Me._notesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._notesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._offersTableAdapter) Is Nothing) Then
                    Me._offersTableAdapter.Connection = CType(revertConnections(Me._offersTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._offersTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._officesTableAdapter) Is Nothing) Then
                    Me._officesTableAdapter.Connection = CType(revertConnections(Me._officesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._officesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._operativesTimeTableAdapter) Is Nothing) Then
                    Me._operativesTimeTableAdapter.Connection = CType(revertConnections(Me._operativesTimeTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._operativesTimeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pendingContractsTableAdapter) Is Nothing) Then
                    Me._pendingContractsTableAdapter.Connection = CType(revertConnections(Me._pendingContractsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pendingContractsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._placementsTableAdapter) Is Nothing) Then
                    Me._placementsTableAdapter.Connection = CType(revertConnections(Me._placementsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._placementsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._profileInstancesTableAdapter) Is Nothing) Then
                    Me._profileInstancesTableAdapter.Connection = CType(revertConnections(Me._profileInstancesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._profileInstancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._profilesTableAdapter) Is Nothing) Then
                    Me._profilesTableAdapter.Connection = CType(revertConnections(Me._profilesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._profilesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._queryTableAdapter) Is Nothing) Then
                    Me._queryTableAdapter.Connection = CType(revertConnections(Me._queryTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._queryTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rateInstancesTableAdapter) Is Nothing) Then
                    Me._rateInstancesTableAdapter.Connection = CType(revertConnections(Me._rateInstancesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rateInstancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._ratesTableAdapter) Is Nothing) Then
                    Me._ratesTableAdapter.Connection = CType(revertConnections(Me._ratesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._ratesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._searchesTableAdapter) Is Nothing) Then
                    Me._searchesTableAdapter.Connection = CType(revertConnections(Me._searchesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._searchesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._searchItemsTableAdapter) Is Nothing) Then
                    Me._searchItemsTableAdapter.Connection = CType(revertConnections(Me._searchItemsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._searchItemsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sectorInstancesTableAdapter) Is Nothing) Then
                    Me._sectorInstancesTableAdapter.Connection = CType(revertConnections(Me._sectorInstancesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sectorInstancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sectorsTableAdapter) Is Nothing) Then
                    Me._sectorsTableAdapter.Connection = CType(revertConnections(Me._sectorsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sectorsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._segmentsTableAdapter) Is Nothing) Then
                    Me._segmentsTableAdapter.Connection = CType(revertConnections(Me._segmentsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._segmentsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._servicesTableAdapter) Is Nothing) Then
                    Me._servicesTableAdapter.Connection = CType(revertConnections(Me._servicesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._servicesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._settingsTableAdapter) Is Nothing) Then
                    Me._settingsTableAdapter.Connection = CType(revertConnections(Me._settingsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._settingsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sgmtInstancesTableAdapter) Is Nothing) Then
                    Me._sgmtInstancesTableAdapter.Connection = CType(revertConnections(Me._sgmtInstancesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sgmtInstancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._shiftsTableAdapter) Is Nothing) Then
                    Me._shiftsTableAdapter.Connection = CType(revertConnections(Me._shiftsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._shiftsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skillAliasesTableAdapter) Is Nothing) Then
                    Me._skillAliasesTableAdapter.Connection = CType(revertConnections(Me._skillAliasesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._skillAliasesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skillInstancesTableAdapter) Is Nothing) Then
                    Me._skillInstancesTableAdapter.Connection = CType(revertConnections(Me._skillInstancesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._skillInstancesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skillsTableAdapter) Is Nothing) Then
                    Me._skillsTableAdapter.Connection = CType(revertConnections(Me._skillsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._skillsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sMSTextsTableAdapter) Is Nothing) Then
                    Me._sMSTextsTableAdapter.Connection = CType(revertConnections(Me._sMSTextsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sMSTextsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._staffDaysTableAdapter) Is Nothing) Then
                    Me._staffDaysTableAdapter.Connection = CType(revertConnections(Me._staffDaysTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._staffDaysTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._statusTableAdapter) Is Nothing) Then
                    Me._statusTableAdapter.Connection = CType(revertConnections(Me._statusTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._statusTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._subLocationsTableAdapter) Is Nothing) Then
                    Me._subLocationsTableAdapter.Connection = CType(revertConnections(Me._subLocationsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._subLocationsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._teamsTableAdapter) Is Nothing) Then
                    Me._teamsTableAdapter.Connection = CType(revertConnections(Me._teamsTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._teamsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._timeRegisterTableAdapter) Is Nothing) Then
                    Me._timeRegisterTableAdapter.Connection = CType(revertConnections(Me._timeRegisterTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._timeRegisterTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._titlesTableAdapter) Is Nothing) Then
                    Me._titlesTableAdapter.Connection = CType(revertConnections(Me._titlesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._titlesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._typesTableAdapter) Is Nothing) Then
                    Me._typesTableAdapter.Connection = CType(revertConnections(Me._typesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._typesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._userActivitiesTableAdapter) Is Nothing) Then
                    Me._userActivitiesTableAdapter.Connection = CType(revertConnections(Me._userActivitiesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._userActivitiesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._usersTableAdapter) Is Nothing) Then
                    Me._usersTableAdapter.Connection = CType(revertConnections(Me._usersTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._usersTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._vacanciesTableAdapter) Is Nothing) Then
                    Me._vacanciesTableAdapter.Connection = CType(revertConnections(Me._vacanciesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._vacanciesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._webVacanciesTableAdapter) Is Nothing) Then
                    Me._webVacanciesTableAdapter.Connection = CType(revertConnections(Me._webVacanciesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._webVacanciesTableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
    End Class
End Namespace
