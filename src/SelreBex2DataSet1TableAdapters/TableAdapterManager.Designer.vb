Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _addressesTableAdapter As AddressesTableAdapter
        
        Private _attachmentsTableAdapter As AttachmentsTableAdapter
        
        Private _availabilityTableAdapter As AvailabilityTableAdapter
        
        Private _bankDetailsTableAdapter As BankDetailsTableAdapter
        
        Private _blacklistsTableAdapter As BlacklistsTableAdapter
        
        Private _bookedFeesTableAdapter As BookedFeesTableAdapter
        
        Private _branchCompaniesTableAdapter As BranchCompaniesTableAdapter
        
        Private _candidateRefsTableAdapter As CandidateRefsTableAdapter
        
        Private _candidatesTableAdapter As CandidatesTableAdapter
        
        Private _candidatesList2TableAdapter As CandidatesList2TableAdapter
        
        Private _certificatesTableAdapter As CertificatesTableAdapter
        
        Private _certificationsTableAdapter As CertificationsTableAdapter
        
        Private _clientTermsTableAdapter As ClientTermsTableAdapter
        
        Private _collectionsTableAdapter As CollectionsTableAdapter
        
        Private _companiesTableAdapter As CompaniesTableAdapter
        
        Private _complianceTableAdapter As ComplianceTableAdapter
        
        Private _contactsTableAdapter As ContactsTableAdapter
        
        Private _contactStatusTableAdapter As ContactStatusTableAdapter
        
        Private _contractorsTableAdapter As ContractorsTableAdapter
        
        Private _contracts2TableAdapter As Contracts2TableAdapter
        
        Private _countiesTableAdapter As CountiesTableAdapter
        
        Private _countriesTableAdapter As CountriesTableAdapter
        
        Private _desktopTableAdapter As DesktopTableAdapter
        
        Private _diaryTableTableAdapter As DiaryTableTableAdapter
        
        Private _disbursementsTableAdapter As DisbursementsTableAdapter
        
        Private _disciplinesTableAdapter As DisciplinesTableAdapter
        
        Private _employmentsTableAdapter As EmploymentsTableAdapter
        
        Private _geoPostcodesTableAdapter As GeoPostcodesTableAdapter
        
        Private _geoPostcodesDTableAdapter As GeoPostcodesDTableAdapter
        
        Private _geoPostcodesUSTableAdapter As GeoPostcodesUSTableAdapter
        
        Private _hotListsTableAdapter As HotListsTableAdapter
        
        Private _interviewsTableAdapter As InterviewsTableAdapter
        
        Private _invoiceItemsTableAdapter As InvoiceItemsTableAdapter
        
        Private _invoicesTableAdapter As InvoicesTableAdapter
        
        Private _jobTitlesTableAdapter As JobTitlesTableAdapter
        
        Private _journalTableAdapter As JournalTableAdapter
        
        Private _leadsTableAdapter As LeadsTableAdapter
        
        Private _locationsTableAdapter As LocationsTableAdapter
        
        Private _logDataTableAdapter As LogDataTableAdapter
        
        Private _logDataIndexTableAdapter As LogDataIndexTableAdapter
        
        Private _logItemsTableAdapter As LogItemsTableAdapter
        
        Private _logNotes2TableAdapter As LogNotes2TableAdapter
        
        Private _logsArchiveTableAdapter As LogsArchiveTableAdapter
        
        Private _marketMapTableAdapter As MarketMapTableAdapter
        
        Private _notesTableAdapter As NotesTableAdapter
        
        Private _offersTableAdapter As OffersTableAdapter
        
        Private _officesTableAdapter As OfficesTableAdapter
        
        Private _operativesTimeTableAdapter As OperativesTimeTableAdapter
        
        Private _pendingContractsTableAdapter As PendingContractsTableAdapter
        
        Private _placementsTableAdapter As PlacementsTableAdapter
        
        Private _profileInstancesTableAdapter As ProfileInstancesTableAdapter
        
        Private _profilesTableAdapter As ProfilesTableAdapter
        
        Private _queryTableAdapter As QueryTableAdapter
        
        Private _rateInstancesTableAdapter As RateInstancesTableAdapter
        
        Private _ratesTableAdapter As RatesTableAdapter
        
        Private _searchesTableAdapter As SearchesTableAdapter
        
        Private _searchItemsTableAdapter As SearchItemsTableAdapter
        
        Private _sectorInstancesTableAdapter As SectorInstancesTableAdapter
        
        Private _sectorsTableAdapter As SectorsTableAdapter
        
        Private _segmentsTableAdapter As SegmentsTableAdapter
        
        Private _servicesTableAdapter As ServicesTableAdapter
        
        Private _settingsTableAdapter As SettingsTableAdapter
        
        Private _sgmtInstancesTableAdapter As SgmtInstancesTableAdapter
        
        Private _shiftsTableAdapter As ShiftsTableAdapter
        
        Private _skillAliasesTableAdapter As SkillAliasesTableAdapter
        
        Private _skillInstancesTableAdapter As SkillInstancesTableAdapter
        
        Private _skillsTableAdapter As SkillsTableAdapter
        
        Private _sMSTextsTableAdapter As SMSTextsTableAdapter
        
        Private _staffDaysTableAdapter As StaffDaysTableAdapter
        
        Private _statusTableAdapter As StatusTableAdapter
        
        Private _subLocationsTableAdapter As SubLocationsTableAdapter
        
        Private _teamsTableAdapter As TeamsTableAdapter
        
        Private _timeRegisterTableAdapter As TimeRegisterTableAdapter
        
        Private _titlesTableAdapter As TitlesTableAdapter
        
        Private _typesTableAdapter As TypesTableAdapter
        
        Private _userActivitiesTableAdapter As UserActivitiesTableAdapter
        
        Private _usersTableAdapter As UsersTableAdapter
        
        Private _vacanciesTableAdapter As VacanciesTableAdapter
        
        Private _webVacanciesTableAdapter As WebVacanciesTableAdapter
        
        Private _connection As Global.System.Data.IDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._addressesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._addressesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._addressesTableAdapter.Connection
                End If
                If ((Not (Me._attachmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._attachmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._attachmentsTableAdapter.Connection
                End If
                If ((Not (Me._availabilityTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._availabilityTableAdapter.Connection) Is Nothing)) Then
                    Return Me._availabilityTableAdapter.Connection
                End If
                If ((Not (Me._bankDetailsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bankDetailsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bankDetailsTableAdapter.Connection
                End If
                If ((Not (Me._blacklistsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._blacklistsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._blacklistsTableAdapter.Connection
                End If
                If ((Not (Me._bookedFeesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bookedFeesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bookedFeesTableAdapter.Connection
                End If
                If ((Not (Me._branchCompaniesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._branchCompaniesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._branchCompaniesTableAdapter.Connection
                End If
                If ((Not (Me._candidateRefsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._candidateRefsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._candidateRefsTableAdapter.Connection
                End If
                If ((Not (Me._candidatesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._candidatesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._candidatesTableAdapter.Connection
                End If
                If ((Not (Me._candidatesList2TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._candidatesList2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._candidatesList2TableAdapter.Connection
                End If
                If ((Not (Me._certificatesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._certificatesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._certificatesTableAdapter.Connection
                End If
                If ((Not (Me._certificationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._certificationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._certificationsTableAdapter.Connection
                End If
                If ((Not (Me._clientTermsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._clientTermsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._clientTermsTableAdapter.Connection
                End If
                If ((Not (Me._collectionsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._collectionsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._collectionsTableAdapter.Connection
                End If
                If ((Not (Me._companiesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._companiesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._companiesTableAdapter.Connection
                End If
                If ((Not (Me._complianceTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._complianceTableAdapter.Connection) Is Nothing)) Then
                    Return Me._complianceTableAdapter.Connection
                End If
                If ((Not (Me._contactsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._contactsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._contactsTableAdapter.Connection
                End If
                If ((Not (Me._contactStatusTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._contactStatusTableAdapter.Connection) Is Nothing)) Then
                    Return Me._contactStatusTableAdapter.Connection
                End If
                If ((Not (Me._contractorsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._contractorsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._contractorsTableAdapter.Connection
                End If
                If ((Not (Me._contracts2TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._contracts2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._contracts2TableAdapter.Connection
                End If
                If ((Not (Me._countiesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._countiesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._countiesTableAdapter.Connection
                End If
                If ((Not (Me._countriesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._countriesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._countriesTableAdapter.Connection
                End If
                If ((Not (Me._desktopTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._desktopTableAdapter.Connection) Is Nothing)) Then
                    Return Me._desktopTableAdapter.Connection
                End If
                If ((Not (Me._diaryTableTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._diaryTableTableAdapter.Connection) Is Nothing)) Then
                    Return Me._diaryTableTableAdapter.Connection
                End If
                If ((Not (Me._disbursementsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._disbursementsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._disbursementsTableAdapter.Connection
                End If
                If ((Not (Me._disciplinesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._disciplinesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._disciplinesTableAdapter.Connection
                End If
                If ((Not (Me._employmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._employmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._employmentsTableAdapter.Connection
                End If
                If ((Not (Me._geoPostcodesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._geoPostcodesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._geoPostcodesTableAdapter.Connection
                End If
                If ((Not (Me._geoPostcodesDTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._geoPostcodesDTableAdapter.Connection) Is Nothing)) Then
                    Return Me._geoPostcodesDTableAdapter.Connection
                End If
                If ((Not (Me._geoPostcodesUSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._geoPostcodesUSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._geoPostcodesUSTableAdapter.Connection
                End If
                If ((Not (Me._hotListsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._hotListsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._hotListsTableAdapter.Connection
                End If
                If ((Not (Me._interviewsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._interviewsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._interviewsTableAdapter.Connection
                End If
                If ((Not (Me._invoiceItemsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._invoiceItemsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._invoiceItemsTableAdapter.Connection
                End If
                If ((Not (Me._invoicesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._invoicesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._invoicesTableAdapter.Connection
                End If
                If ((Not (Me._jobTitlesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._jobTitlesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._jobTitlesTableAdapter.Connection
                End If
                If ((Not (Me._journalTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._journalTableAdapter.Connection) Is Nothing)) Then
                    Return Me._journalTableAdapter.Connection
                End If
                If ((Not (Me._leadsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._leadsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._leadsTableAdapter.Connection
                End If
                If ((Not (Me._locationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._locationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._locationsTableAdapter.Connection
                End If
                If ((Not (Me._logDataTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logDataTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logDataTableAdapter.Connection
                End If
                If ((Not (Me._logDataIndexTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logDataIndexTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logDataIndexTableAdapter.Connection
                End If
                If ((Not (Me._logItemsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logItemsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logItemsTableAdapter.Connection
                End If
                If ((Not (Me._logNotes2TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logNotes2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._logNotes2TableAdapter.Connection
                End If
                If ((Not (Me._logsArchiveTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._logsArchiveTableAdapter.Connection) Is Nothing)) Then
                    Return Me._logsArchiveTableAdapter.Connection
                End If
                If ((Not (Me._marketMapTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._marketMapTableAdapter.Connection) Is Nothing)) Then
                    Return Me._marketMapTableAdapter.Connection
                End If
                If ((Not (Me._notesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._notesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._notesTableAdapter.Connection
                End If
                If ((Not (Me._offersTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._offersTableAdapter.Connection) Is Nothing)) Then
                    Return Me._offersTableAdapter.Connection
                End If
                If ((Not (Me._officesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._officesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._officesTableAdapter.Connection
                End If
                If ((Not (Me._operativesTimeTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._operativesTimeTableAdapter.Connection) Is Nothing)) Then
                    Return Me._operativesTimeTableAdapter.Connection
                End If
                If ((Not (Me._pendingContractsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pendingContractsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pendingContractsTableAdapter.Connection
                End If
                If ((Not (Me._placementsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._placementsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._placementsTableAdapter.Connection
                End If
                If ((Not (Me._profileInstancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._profileInstancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._profileInstancesTableAdapter.Connection
                End If
                If ((Not (Me._profilesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._profilesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._profilesTableAdapter.Connection
                End If
                If ((Not (Me._queryTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._queryTableAdapter.Connection) Is Nothing)) Then
                    Return Me._queryTableAdapter.Connection
                End If
                If ((Not (Me._rateInstancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rateInstancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rateInstancesTableAdapter.Connection
                End If
                If ((Not (Me._ratesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ratesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ratesTableAdapter.Connection
                End If
                If ((Not (Me._searchesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._searchesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._searchesTableAdapter.Connection
                End If
                If ((Not (Me._searchItemsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._searchItemsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._searchItemsTableAdapter.Connection
                End If
                If ((Not (Me._sectorInstancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sectorInstancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sectorInstancesTableAdapter.Connection
                End If
                If ((Not (Me._sectorsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sectorsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sectorsTableAdapter.Connection
                End If
                If ((Not (Me._segmentsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._segmentsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._segmentsTableAdapter.Connection
                End If
                If ((Not (Me._servicesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._servicesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._servicesTableAdapter.Connection
                End If
                If ((Not (Me._settingsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._settingsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._settingsTableAdapter.Connection
                End If
                If ((Not (Me._sgmtInstancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sgmtInstancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sgmtInstancesTableAdapter.Connection
                End If
                If ((Not (Me._shiftsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._shiftsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._shiftsTableAdapter.Connection
                End If
                If ((Not (Me._skillAliasesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skillAliasesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skillAliasesTableAdapter.Connection
                End If
                If ((Not (Me._skillInstancesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skillInstancesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skillInstancesTableAdapter.Connection
                End If
                If ((Not (Me._skillsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skillsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skillsTableAdapter.Connection
                End If
                If ((Not (Me._sMSTextsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sMSTextsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sMSTextsTableAdapter.Connection
                End If
                If ((Not (Me._staffDaysTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._staffDaysTableAdapter.Connection) Is Nothing)) Then
                    Return Me._staffDaysTableAdapter.Connection
                End If
                If ((Not (Me._statusTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._statusTableAdapter.Connection) Is Nothing)) Then
                    Return Me._statusTableAdapter.Connection
                End If
                If ((Not (Me._subLocationsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._subLocationsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._subLocationsTableAdapter.Connection
                End If
                If ((Not (Me._teamsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._teamsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._teamsTableAdapter.Connection
                End If
                If ((Not (Me._timeRegisterTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._timeRegisterTableAdapter.Connection) Is Nothing)) Then
                    Return Me._timeRegisterTableAdapter.Connection
                End If
                If ((Not (Me._titlesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._titlesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._titlesTableAdapter.Connection
                End If
                If ((Not (Me._typesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._typesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._typesTableAdapter.Connection
                End If
                If ((Not (Me._userActivitiesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._userActivitiesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._userActivitiesTableAdapter.Connection
                End If
                If ((Not (Me._usersTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._usersTableAdapter.Connection) Is Nothing)) Then
                    Return Me._usersTableAdapter.Connection
                End If
                If ((Not (Me._vacanciesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._vacanciesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._vacanciesTableAdapter.Connection
                End If
                If ((Not (Me._webVacanciesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._webVacanciesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._webVacanciesTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property TableAdapterInstanceCount() As Integer
            Get
                Dim count As Integer = 0
                If (Not (Me._addressesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._attachmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._availabilityTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bankDetailsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._blacklistsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bookedFeesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._branchCompaniesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._candidateRefsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._candidatesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._candidatesList2TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._certificatesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._certificationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._clientTermsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._collectionsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._companiesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._complianceTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._contactsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._contactStatusTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._contractorsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._contracts2TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._countiesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._countriesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._desktopTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._diaryTableTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._disbursementsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._disciplinesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._employmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._geoPostcodesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._geoPostcodesDTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._geoPostcodesUSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._hotListsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._interviewsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._invoiceItemsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._invoicesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._jobTitlesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._journalTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._leadsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._locationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logDataTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logDataIndexTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logItemsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logNotes2TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._logsArchiveTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._marketMapTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._notesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._offersTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._officesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._operativesTimeTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pendingContractsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._placementsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._profileInstancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._profilesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._queryTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rateInstancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._ratesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._searchesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._searchItemsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sectorInstancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sectorsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._segmentsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._servicesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._settingsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sgmtInstancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._shiftsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skillAliasesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skillInstancesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skillsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sMSTextsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._staffDaysTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._statusTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._subLocationsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._teamsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._timeRegisterTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._titlesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._typesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._userActivitiesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._usersTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._vacanciesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._webVacanciesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                Return count
            End Get
        End Property
        
    End Class
    
End Namespace
