Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAddresses = CType(MyBase.Tables("Addresses"),AddressesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableAddresses) Is Nothing) Then
            Me.tableAddresses.InitVars
        End If
        Me.tableAttachments = CType(MyBase.Tables("Attachments"),AttachmentsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableAttachments) Is Nothing) Then
            Me.tableAttachments.InitVars
        End If
        Me.tableAvailability = CType(MyBase.Tables("Availability"),AvailabilityDataTable)
        If (initTable = true) AndAlso (Not (Me.tableAvailability) Is Nothing) Then
            Me.tableAvailability.InitVars
        End If
        Me.tableBankDetails = CType(MyBase.Tables("BankDetails"),BankDetailsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableBankDetails) Is Nothing) Then
            Me.tableBankDetails.InitVars
        End If
        Me.tableBlacklists = CType(MyBase.Tables("Blacklists"),BlacklistsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableBlacklists) Is Nothing) Then
            Me.tableBlacklists.InitVars
        End If
        Me.tableBookedFees = CType(MyBase.Tables("BookedFees"),BookedFeesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableBookedFees) Is Nothing) Then
            Me.tableBookedFees.InitVars
        End If
        Me.tableBranchCompanies = CType(MyBase.Tables("BranchCompanies"),BranchCompaniesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableBranchCompanies) Is Nothing) Then
            Me.tableBranchCompanies.InitVars
        End If
        Me.tableCandidateRefs = CType(MyBase.Tables("CandidateRefs"),CandidateRefsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCandidateRefs) Is Nothing) Then
            Me.tableCandidateRefs.InitVars
        End If
        Me.tableCandidates = CType(MyBase.Tables("Candidates"),CandidatesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCandidates) Is Nothing) Then
            Me.tableCandidates.InitVars
        End If
        Me.tableCandidatesList2 = CType(MyBase.Tables("CandidatesList2"),CandidatesList2DataTable)
        If (initTable = true) AndAlso (Not (Me.tableCandidatesList2) Is Nothing) Then
            Me.tableCandidatesList2.InitVars
        End If
        Me.tableCertificates = CType(MyBase.Tables("Certificates"),CertificatesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCertificates) Is Nothing) Then
            Me.tableCertificates.InitVars
        End If
        Me.tableCertifications = CType(MyBase.Tables("Certifications"),CertificationsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCertifications) Is Nothing) Then
            Me.tableCertifications.InitVars
        End If
        Me.tableClientTerms = CType(MyBase.Tables("ClientTerms"),ClientTermsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableClientTerms) Is Nothing) Then
            Me.tableClientTerms.InitVars
        End If
        Me.tableCollections = CType(MyBase.Tables("Collections"),CollectionsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCollections) Is Nothing) Then
            Me.tableCollections.InitVars
        End If
        Me.tableCompanies = CType(MyBase.Tables("Companies"),CompaniesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCompanies) Is Nothing) Then
            Me.tableCompanies.InitVars
        End If
        Me.tableCompliance = CType(MyBase.Tables("Compliance"),ComplianceDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCompliance) Is Nothing) Then
            Me.tableCompliance.InitVars
        End If
        Me.tableContacts = CType(MyBase.Tables("Contacts"),ContactsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableContacts) Is Nothing) Then
            Me.tableContacts.InitVars
        End If
        Me.tableContactStatus = CType(MyBase.Tables("ContactStatus"),ContactStatusDataTable)
        If (initTable = true) AndAlso (Not (Me.tableContactStatus) Is Nothing) Then
            Me.tableContactStatus.InitVars
        End If
        Me.tableContractors = CType(MyBase.Tables("Contractors"),ContractorsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableContractors) Is Nothing) Then
            Me.tableContractors.InitVars
        End If
        Me.tableContracts2 = CType(MyBase.Tables("Contracts2"),Contracts2DataTable)
        If (initTable = true) AndAlso (Not (Me.tableContracts2) Is Nothing) Then
            Me.tableContracts2.InitVars
        End If
        Me.tableCounties = CType(MyBase.Tables("Counties"),CountiesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCounties) Is Nothing) Then
            Me.tableCounties.InitVars
        End If
        Me.tableCountries = CType(MyBase.Tables("Countries"),CountriesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableCountries) Is Nothing) Then
            Me.tableCountries.InitVars
        End If
        Me.tableDesktop = CType(MyBase.Tables("Desktop"),DesktopDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDesktop) Is Nothing) Then
            Me.tableDesktop.InitVars
        End If
        Me.tableDiaryTable = CType(MyBase.Tables("DiaryTable"),DiaryTableDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDiaryTable) Is Nothing) Then
            Me.tableDiaryTable.InitVars
        End If
        Me.tableDisbursements = CType(MyBase.Tables("Disbursements"),DisbursementsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDisbursements) Is Nothing) Then
            Me.tableDisbursements.InitVars
        End If
        Me.tableDisciplines = CType(MyBase.Tables("Disciplines"),DisciplinesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableDisciplines) Is Nothing) Then
            Me.tableDisciplines.InitVars
        End If
        Me.tableEmployments = CType(MyBase.Tables("Employments"),EmploymentsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableEmployments) Is Nothing) Then
            Me.tableEmployments.InitVars
        End If
        Me.tableGeoPostcodes = CType(MyBase.Tables("GeoPostcodes"),GeoPostcodesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableGeoPostcodes) Is Nothing) Then
            Me.tableGeoPostcodes.InitVars
        End If
        Me.tableGeoPostcodesD = CType(MyBase.Tables("GeoPostcodesD"),GeoPostcodesDDataTable)
        If (initTable = true) AndAlso (Not (Me.tableGeoPostcodesD) Is Nothing) Then
            Me.tableGeoPostcodesD.InitVars
        End If
        Me.tableGeoPostcodesUS = CType(MyBase.Tables("GeoPostcodesUS"),GeoPostcodesUSDataTable)
        If (initTable = true) AndAlso (Not (Me.tableGeoPostcodesUS) Is Nothing) Then
            Me.tableGeoPostcodesUS.InitVars
        End If
        Me.tableHotLists = CType(MyBase.Tables("HotLists"),HotListsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableHotLists) Is Nothing) Then
            Me.tableHotLists.InitVars
        End If
        Me.tableInterviews = CType(MyBase.Tables("Interviews"),InterviewsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInterviews) Is Nothing) Then
            Me.tableInterviews.InitVars
        End If
        Me.tableInvoiceItems = CType(MyBase.Tables("InvoiceItems"),InvoiceItemsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInvoiceItems) Is Nothing) Then
            Me.tableInvoiceItems.InitVars
        End If
        Me.tableInvoices = CType(MyBase.Tables("Invoices"),InvoicesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableInvoices) Is Nothing) Then
            Me.tableInvoices.InitVars
        End If
        Me.tableJobTitles = CType(MyBase.Tables("JobTitles"),JobTitlesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableJobTitles) Is Nothing) Then
            Me.tableJobTitles.InitVars
        End If
        Me.tableJournal = CType(MyBase.Tables("Journal"),JournalDataTable)
        If (initTable = true) AndAlso (Not (Me.tableJournal) Is Nothing) Then
            Me.tableJournal.InitVars
        End If
        Me.tableLeads = CType(MyBase.Tables("Leads"),LeadsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLeads) Is Nothing) Then
            Me.tableLeads.InitVars
        End If
        Me.tableLocations = CType(MyBase.Tables("Locations"),LocationsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLocations) Is Nothing) Then
            Me.tableLocations.InitVars
        End If
        Me.tableLogData = CType(MyBase.Tables("LogData"),LogDataDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLogData) Is Nothing) Then
            Me.tableLogData.InitVars
        End If
        Me.tableLogDataIndex = CType(MyBase.Tables("LogDataIndex"),LogDataIndexDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLogDataIndex) Is Nothing) Then
            Me.tableLogDataIndex.InitVars
        End If
        Me.tableLogItems = CType(MyBase.Tables("LogItems"),LogItemsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLogItems) Is Nothing) Then
            Me.tableLogItems.InitVars
        End If
        Me.tableLogNotes2 = CType(MyBase.Tables("LogNotes2"),LogNotes2DataTable)
        If (initTable = true) AndAlso (Not (Me.tableLogNotes2) Is Nothing) Then
            Me.tableLogNotes2.InitVars
        End If
        Me.tableLogsArchive = CType(MyBase.Tables("LogsArchive"),LogsArchiveDataTable)
        If (initTable = true) AndAlso (Not (Me.tableLogsArchive) Is Nothing) Then
            Me.tableLogsArchive.InitVars
        End If
        Me.tableMarketMap = CType(MyBase.Tables("MarketMap"),MarketMapDataTable)
        If (initTable = true) AndAlso (Not (Me.tableMarketMap) Is Nothing) Then
            Me.tableMarketMap.InitVars
        End If
        Me.tableNotes = CType(MyBase.Tables("Notes"),NotesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableNotes) Is Nothing) Then
            Me.tableNotes.InitVars
        End If
        Me.tableOffers = CType(MyBase.Tables("Offers"),OffersDataTable)
        If (initTable = true) AndAlso (Not (Me.tableOffers) Is Nothing) Then
            Me.tableOffers.InitVars
        End If
        Me.tableOffices = CType(MyBase.Tables("Offices"),OfficesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableOffices) Is Nothing) Then
            Me.tableOffices.InitVars
        End If
        Me.tableOperativesTime = CType(MyBase.Tables("OperativesTime"),OperativesTimeDataTable)
        If (initTable = true) AndAlso (Not (Me.tableOperativesTime) Is Nothing) Then
            Me.tableOperativesTime.InitVars
        End If
        Me.tablePendingContracts = CType(MyBase.Tables("PendingContracts"),PendingContractsDataTable)
        If (initTable = true) AndAlso (Not (Me.tablePendingContracts) Is Nothing) Then
            Me.tablePendingContracts.InitVars
        End If
        Me.tablePlacements = CType(MyBase.Tables("Placements"),PlacementsDataTable)
        If (initTable = true) AndAlso (Not (Me.tablePlacements) Is Nothing) Then
            Me.tablePlacements.InitVars
        End If
        Me.tableProfileInstances = CType(MyBase.Tables("ProfileInstances"),ProfileInstancesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableProfileInstances) Is Nothing) Then
            Me.tableProfileInstances.InitVars
        End If
        Me.tableProfiles = CType(MyBase.Tables("Profiles"),ProfilesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableProfiles) Is Nothing) Then
            Me.tableProfiles.InitVars
        End If
        Me.tableQuery = CType(MyBase.Tables("Query"),QueryDataTable)
        If (initTable = true) AndAlso (Not (Me.tableQuery) Is Nothing) Then
            Me.tableQuery.InitVars
        End If
        Me.tableRateInstances = CType(MyBase.Tables("RateInstances"),RateInstancesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableRateInstances) Is Nothing) Then
            Me.tableRateInstances.InitVars
        End If
        Me.tableRates = CType(MyBase.Tables("Rates"),RatesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableRates) Is Nothing) Then
            Me.tableRates.InitVars
        End If
        Me.tableSearches = CType(MyBase.Tables("Searches"),SearchesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSearches) Is Nothing) Then
            Me.tableSearches.InitVars
        End If
        Me.tableSearchItems = CType(MyBase.Tables("SearchItems"),SearchItemsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSearchItems) Is Nothing) Then
            Me.tableSearchItems.InitVars
        End If
        Me.tableSectorInstances = CType(MyBase.Tables("SectorInstances"),SectorInstancesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSectorInstances) Is Nothing) Then
            Me.tableSectorInstances.InitVars
        End If
        Me.tableSectors = CType(MyBase.Tables("Sectors"),SectorsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSectors) Is Nothing) Then
            Me.tableSectors.InitVars
        End If
        Me.tableSegments = CType(MyBase.Tables("Segments"),SegmentsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSegments) Is Nothing) Then
            Me.tableSegments.InitVars
        End If
        Me.tableServices = CType(MyBase.Tables("Services"),ServicesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableServices) Is Nothing) Then
            Me.tableServices.InitVars
        End If
        Me.tableSettings = CType(MyBase.Tables("Settings"),SettingsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSettings) Is Nothing) Then
            Me.tableSettings.InitVars
        End If
        Me.tableSgmtInstances = CType(MyBase.Tables("SgmtInstances"),SgmtInstancesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSgmtInstances) Is Nothing) Then
            Me.tableSgmtInstances.InitVars
        End If
        Me.tableShifts = CType(MyBase.Tables("Shifts"),ShiftsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableShifts) Is Nothing) Then
            Me.tableShifts.InitVars
        End If
        Me.tableSkillAliases = CType(MyBase.Tables("SkillAliases"),SkillAliasesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSkillAliases) Is Nothing) Then
            Me.tableSkillAliases.InitVars
        End If
        Me.tableSkillInstances = CType(MyBase.Tables("SkillInstances"),SkillInstancesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSkillInstances) Is Nothing) Then
            Me.tableSkillInstances.InitVars
        End If
        Me.tableSkills = CType(MyBase.Tables("Skills"),SkillsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSkills) Is Nothing) Then
            Me.tableSkills.InitVars
        End If
        Me.tableSMSTexts = CType(MyBase.Tables("SMSTexts"),SMSTextsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSMSTexts) Is Nothing) Then
            Me.tableSMSTexts.InitVars
        End If
        Me.tableStaffDays = CType(MyBase.Tables("StaffDays"),StaffDaysDataTable)
        If (initTable = true) AndAlso (Not (Me.tableStaffDays) Is Nothing) Then
            Me.tableStaffDays.InitVars
        End If
        Me.tableStatus = CType(MyBase.Tables("Status"),StatusDataTable)
        If (initTable = true) AndAlso (Not (Me.tableStatus) Is Nothing) Then
            Me.tableStatus.InitVars
        End If
        Me.tableSubLocations = CType(MyBase.Tables("SubLocations"),SubLocationsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableSubLocations) Is Nothing) Then
            Me.tableSubLocations.InitVars
        End If
        Me.tableTeams = CType(MyBase.Tables("Teams"),TeamsDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTeams) Is Nothing) Then
            Me.tableTeams.InitVars
        End If
        Me.tableTimeRegister = CType(MyBase.Tables("TimeRegister"),TimeRegisterDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTimeRegister) Is Nothing) Then
            Me.tableTimeRegister.InitVars
        End If
        Me.tableTitles = CType(MyBase.Tables("Titles"),TitlesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTitles) Is Nothing) Then
            Me.tableTitles.InitVars
        End If
        Me.tableTypes = CType(MyBase.Tables("Types"),TypesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableTypes) Is Nothing) Then
            Me.tableTypes.InitVars
        End If
        Me.tableUserActivities = CType(MyBase.Tables("UserActivities"),UserActivitiesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableUserActivities) Is Nothing) Then
            Me.tableUserActivities.InitVars
        End If
        Me.tableUsers = CType(MyBase.Tables("Users"),UsersDataTable)
        If (initTable = true) AndAlso (Not (Me.tableUsers) Is Nothing) Then
            Me.tableUsers.InitVars
        End If
        Me.tableVacancies = CType(MyBase.Tables("Vacancies"),VacanciesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableVacancies) Is Nothing) Then
            Me.tableVacancies.InitVars
        End If
        Me.tableWebVacancies = CType(MyBase.Tables("WebVacancies"),WebVacanciesDataTable)
        If (initTable = true) AndAlso (Not (Me.tableWebVacancies) Is Nothing) Then
            Me.tableWebVacancies.InitVars
        End If
        Me.relationFK_Skills = Me.Relations("FK_Skills")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "SelreBex2DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SelreBex2DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAddresses = New AddressesDataTable()
        MyBase.Tables.Add(Me.tableAddresses)
        Me.tableAttachments = New AttachmentsDataTable()
        MyBase.Tables.Add(Me.tableAttachments)
        Me.tableAvailability = New AvailabilityDataTable()
        MyBase.Tables.Add(Me.tableAvailability)
        Me.tableBankDetails = New BankDetailsDataTable()
        MyBase.Tables.Add(Me.tableBankDetails)
        Me.tableBlacklists = New BlacklistsDataTable()
        MyBase.Tables.Add(Me.tableBlacklists)
        Me.tableBookedFees = New BookedFeesDataTable()
        MyBase.Tables.Add(Me.tableBookedFees)
        Me.tableBranchCompanies = New BranchCompaniesDataTable()
        MyBase.Tables.Add(Me.tableBranchCompanies)
        Me.tableCandidateRefs = New CandidateRefsDataTable()
        MyBase.Tables.Add(Me.tableCandidateRefs)
        Me.tableCandidates = New CandidatesDataTable()
        MyBase.Tables.Add(Me.tableCandidates)
        Me.tableCandidatesList2 = New CandidatesList2DataTable()
        MyBase.Tables.Add(Me.tableCandidatesList2)
        Me.tableCertificates = New CertificatesDataTable()
        MyBase.Tables.Add(Me.tableCertificates)
        Me.tableCertifications = New CertificationsDataTable()
        MyBase.Tables.Add(Me.tableCertifications)
        Me.tableClientTerms = New ClientTermsDataTable()
        MyBase.Tables.Add(Me.tableClientTerms)
        Me.tableCollections = New CollectionsDataTable()
        MyBase.Tables.Add(Me.tableCollections)
        Me.tableCompanies = New CompaniesDataTable()
        MyBase.Tables.Add(Me.tableCompanies)
        Me.tableCompliance = New ComplianceDataTable()
        MyBase.Tables.Add(Me.tableCompliance)
        Me.tableContacts = New ContactsDataTable()
        MyBase.Tables.Add(Me.tableContacts)
        Me.tableContactStatus = New ContactStatusDataTable()
        MyBase.Tables.Add(Me.tableContactStatus)
        Me.tableContractors = New ContractorsDataTable()
        MyBase.Tables.Add(Me.tableContractors)
        Me.tableContracts2 = New Contracts2DataTable()
        MyBase.Tables.Add(Me.tableContracts2)
        Me.tableCounties = New CountiesDataTable()
        MyBase.Tables.Add(Me.tableCounties)
        Me.tableCountries = New CountriesDataTable()
        MyBase.Tables.Add(Me.tableCountries)
        Me.tableDesktop = New DesktopDataTable()
        MyBase.Tables.Add(Me.tableDesktop)
        Me.tableDiaryTable = New DiaryTableDataTable()
        MyBase.Tables.Add(Me.tableDiaryTable)
        Me.tableDisbursements = New DisbursementsDataTable()
        MyBase.Tables.Add(Me.tableDisbursements)
        Me.tableDisciplines = New DisciplinesDataTable()
        MyBase.Tables.Add(Me.tableDisciplines)
        Me.tableEmployments = New EmploymentsDataTable()
        MyBase.Tables.Add(Me.tableEmployments)
        Me.tableGeoPostcodes = New GeoPostcodesDataTable()
        MyBase.Tables.Add(Me.tableGeoPostcodes)
        Me.tableGeoPostcodesD = New GeoPostcodesDDataTable()
        MyBase.Tables.Add(Me.tableGeoPostcodesD)
        Me.tableGeoPostcodesUS = New GeoPostcodesUSDataTable()
        MyBase.Tables.Add(Me.tableGeoPostcodesUS)
        Me.tableHotLists = New HotListsDataTable()
        MyBase.Tables.Add(Me.tableHotLists)
        Me.tableInterviews = New InterviewsDataTable()
        MyBase.Tables.Add(Me.tableInterviews)
        Me.tableInvoiceItems = New InvoiceItemsDataTable()
        MyBase.Tables.Add(Me.tableInvoiceItems)
        Me.tableInvoices = New InvoicesDataTable()
        MyBase.Tables.Add(Me.tableInvoices)
        Me.tableJobTitles = New JobTitlesDataTable()
        MyBase.Tables.Add(Me.tableJobTitles)
        Me.tableJournal = New JournalDataTable()
        MyBase.Tables.Add(Me.tableJournal)
        Me.tableLeads = New LeadsDataTable()
        MyBase.Tables.Add(Me.tableLeads)
        Me.tableLocations = New LocationsDataTable()
        MyBase.Tables.Add(Me.tableLocations)
        Me.tableLogData = New LogDataDataTable()
        MyBase.Tables.Add(Me.tableLogData)
        Me.tableLogDataIndex = New LogDataIndexDataTable()
        MyBase.Tables.Add(Me.tableLogDataIndex)
        Me.tableLogItems = New LogItemsDataTable()
        MyBase.Tables.Add(Me.tableLogItems)
        Me.tableLogNotes2 = New LogNotes2DataTable()
        MyBase.Tables.Add(Me.tableLogNotes2)
        Me.tableLogsArchive = New LogsArchiveDataTable()
        MyBase.Tables.Add(Me.tableLogsArchive)
        Me.tableMarketMap = New MarketMapDataTable()
        MyBase.Tables.Add(Me.tableMarketMap)
        Me.tableNotes = New NotesDataTable()
        MyBase.Tables.Add(Me.tableNotes)
        Me.tableOffers = New OffersDataTable()
        MyBase.Tables.Add(Me.tableOffers)
        Me.tableOffices = New OfficesDataTable()
        MyBase.Tables.Add(Me.tableOffices)
        Me.tableOperativesTime = New OperativesTimeDataTable()
        MyBase.Tables.Add(Me.tableOperativesTime)
        Me.tablePendingContracts = New PendingContractsDataTable()
        MyBase.Tables.Add(Me.tablePendingContracts)
        Me.tablePlacements = New PlacementsDataTable()
        MyBase.Tables.Add(Me.tablePlacements)
        Me.tableProfileInstances = New ProfileInstancesDataTable()
        MyBase.Tables.Add(Me.tableProfileInstances)
        Me.tableProfiles = New ProfilesDataTable()
        MyBase.Tables.Add(Me.tableProfiles)
        Me.tableQuery = New QueryDataTable()
        MyBase.Tables.Add(Me.tableQuery)
        Me.tableRateInstances = New RateInstancesDataTable()
        MyBase.Tables.Add(Me.tableRateInstances)
        Me.tableRates = New RatesDataTable()
        MyBase.Tables.Add(Me.tableRates)
        Me.tableSearches = New SearchesDataTable()
        MyBase.Tables.Add(Me.tableSearches)
        Me.tableSearchItems = New SearchItemsDataTable()
        MyBase.Tables.Add(Me.tableSearchItems)
        Me.tableSectorInstances = New SectorInstancesDataTable()
        MyBase.Tables.Add(Me.tableSectorInstances)
        Me.tableSectors = New SectorsDataTable()
        MyBase.Tables.Add(Me.tableSectors)
        Me.tableSegments = New SegmentsDataTable()
        MyBase.Tables.Add(Me.tableSegments)
        Me.tableServices = New ServicesDataTable()
        MyBase.Tables.Add(Me.tableServices)
        Me.tableSettings = New SettingsDataTable()
        MyBase.Tables.Add(Me.tableSettings)
        Me.tableSgmtInstances = New SgmtInstancesDataTable()
        MyBase.Tables.Add(Me.tableSgmtInstances)
        Me.tableShifts = New ShiftsDataTable()
        MyBase.Tables.Add(Me.tableShifts)
        Me.tableSkillAliases = New SkillAliasesDataTable()
        MyBase.Tables.Add(Me.tableSkillAliases)
        Me.tableSkillInstances = New SkillInstancesDataTable()
        MyBase.Tables.Add(Me.tableSkillInstances)
        Me.tableSkills = New SkillsDataTable()
        MyBase.Tables.Add(Me.tableSkills)
        Me.tableSMSTexts = New SMSTextsDataTable()
        MyBase.Tables.Add(Me.tableSMSTexts)
        Me.tableStaffDays = New StaffDaysDataTable()
        MyBase.Tables.Add(Me.tableStaffDays)
        Me.tableStatus = New StatusDataTable()
        MyBase.Tables.Add(Me.tableStatus)
        Me.tableSubLocations = New SubLocationsDataTable()
        MyBase.Tables.Add(Me.tableSubLocations)
        Me.tableTeams = New TeamsDataTable()
        MyBase.Tables.Add(Me.tableTeams)
        Me.tableTimeRegister = New TimeRegisterDataTable()
        MyBase.Tables.Add(Me.tableTimeRegister)
        Me.tableTitles = New TitlesDataTable()
        MyBase.Tables.Add(Me.tableTitles)
        Me.tableTypes = New TypesDataTable()
        MyBase.Tables.Add(Me.tableTypes)
        Me.tableUserActivities = New UserActivitiesDataTable()
        MyBase.Tables.Add(Me.tableUserActivities)
        Me.tableUsers = New UsersDataTable()
        MyBase.Tables.Add(Me.tableUsers)
        Me.tableVacancies = New VacanciesDataTable()
        MyBase.Tables.Add(Me.tableVacancies)
        Me.tableWebVacancies = New WebVacanciesDataTable()
        MyBase.Tables.Add(Me.tableWebVacancies)
        Me.relationFK_Skills = New Global.System.Data.DataRelation("FK_Skills", New Global.System.Data.DataColumn() {Me.tableSkills.SkillIdColumn}, New Global.System.Data.DataColumn() {Me.tableSkillInstances.SkillIdColumn}, false)
        Me.Relations.Add(Me.relationFK_Skills)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAddresses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAttachments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAvailability() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBankDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBlacklists() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBookedFees() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBranchCompanies() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCandidateRefs() As Boolean
        Return false
    End Function
    
End Class
