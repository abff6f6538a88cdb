'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SelreBex2DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableAddresses As AddressesDataTable
    
    Private tableAttachments As AttachmentsDataTable
    
    Private tableAvailability As AvailabilityDataTable
    
    Private tableBankDetails As BankDetailsDataTable
    
    Private tableBlacklists As BlacklistsDataTable
    
    Private tableBookedFees As BookedFeesDataTable
    
    Private tableBranchCompanies As BranchCompaniesDataTable
    
    Private tableCandidateRefs As CandidateRefsDataTable
    
    Private tableCandidates As CandidatesDataTable
    
    Private tableCandidatesList2 As CandidatesList2DataTable
    
    Private tableCertificates As CertificatesDataTable
    
    Private tableCertifications As CertificationsDataTable
    
    Private tableClientTerms As ClientTermsDataTable
    
    Private tableCollections As CollectionsDataTable
    
    Private tableCompanies As CompaniesDataTable
    
    Private tableCompliance As ComplianceDataTable
    
    Private tableContacts As ContactsDataTable
    
    Private tableContactStatus As ContactStatusDataTable
    
    Private tableContractors As ContractorsDataTable
    
    Private tableContracts2 As Contracts2DataTable
    
    Private tableCounties As CountiesDataTable
    
    Private tableCountries As CountriesDataTable
    
    Private tableDesktop As DesktopDataTable
    
    Private tableDiaryTable As DiaryTableDataTable
    
    Private tableDisbursements As DisbursementsDataTable
    
    Private tableDisciplines As DisciplinesDataTable
    
    Private tableEmployments As EmploymentsDataTable
    
    Private tableGeoPostcodes As GeoPostcodesDataTable
    
    Private tableGeoPostcodesD As GeoPostcodesDDataTable
    
    Private tableGeoPostcodesUS As GeoPostcodesUSDataTable
    
    Private tableHotLists As HotListsDataTable
    
    Private tableInterviews As InterviewsDataTable
    
    Private tableInvoiceItems As InvoiceItemsDataTable
    
    Private tableInvoices As InvoicesDataTable
    
    Private tableJobTitles As JobTitlesDataTable
    
    Private tableJournal As JournalDataTable
    
    Private tableLeads As LeadsDataTable
    
    Private tableLocations As LocationsDataTable
    
    Private tableLogData As LogDataDataTable
    
    Private tableLogDataIndex As LogDataIndexDataTable
    
    Private tableLogItems As LogItemsDataTable
    
    Private tableLogNotes2 As LogNotes2DataTable
    
    Private tableLogsArchive As LogsArchiveDataTable
    
    Private tableMarketMap As MarketMapDataTable
    
    Private tableNotes As NotesDataTable
    
    Private tableOffers As OffersDataTable
    
    Private tableOffices As OfficesDataTable
    
    Private tableOperativesTime As OperativesTimeDataTable
    
    Private tablePendingContracts As PendingContractsDataTable
    
    Private tablePlacements As PlacementsDataTable
    
    Private tableProfileInstances As ProfileInstancesDataTable
    
    Private tableProfiles As ProfilesDataTable
    
    Private tableQuery As QueryDataTable
    
    Private tableRateInstances As RateInstancesDataTable
    
    Private tableRates As RatesDataTable
    
    Private tableSearches As SearchesDataTable
    
    Private tableSearchItems As SearchItemsDataTable
    
    Private tableSectorInstances As SectorInstancesDataTable
    
    Private tableSectors As SectorsDataTable
    
    Private tableSegments As SegmentsDataTable
    
    Private tableServices As ServicesDataTable
    
    Private tableSettings As SettingsDataTable
    
    Private tableSgmtInstances As SgmtInstancesDataTable
    
    Private tableShifts As ShiftsDataTable
    
    Private tableSkillAliases As SkillAliasesDataTable
    
    Private tableSkillInstances As SkillInstancesDataTable
    
    Private tableSkills As SkillsDataTable
    
    Private tableSMSTexts As SMSTextsDataTable
    
    Private tableStaffDays As StaffDaysDataTable
    
    Private tableStatus As StatusDataTable
    
    Private tableSubLocations As SubLocationsDataTable
    
    Private tableTeams As TeamsDataTable
    
    Private tableTimeRegister As TimeRegisterDataTable
    
    Private tableTitles As TitlesDataTable
    
    Private tableTypes As TypesDataTable
    
    Private tableUserActivities As UserActivitiesDataTable
    
    Private tableUsers As UsersDataTable
    
    Private tableVacancies As VacanciesDataTable
    
    Private tableWebVacancies As WebVacanciesDataTable
    
    Private relationFK_Skills As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Addresses")) Is Nothing) Then
                MyBase.Tables.Add(New AddressesDataTable(ds.Tables("Addresses")))
            End If
            If (Not (ds.Tables("Attachments")) Is Nothing) Then
                MyBase.Tables.Add(New AttachmentsDataTable(ds.Tables("Attachments")))
            End If
            If (Not (ds.Tables("Availability")) Is Nothing) Then
                MyBase.Tables.Add(New AvailabilityDataTable(ds.Tables("Availability")))
            End If
            If (Not (ds.Tables("BankDetails")) Is Nothing) Then
                MyBase.Tables.Add(New BankDetailsDataTable(ds.Tables("BankDetails")))
            End If
            If (Not (ds.Tables("Blacklists")) Is Nothing) Then
                MyBase.Tables.Add(New BlacklistsDataTable(ds.Tables("Blacklists")))
            End If
            If (Not (ds.Tables("BookedFees")) Is Nothing) Then
                MyBase.Tables.Add(New BookedFeesDataTable(ds.Tables("BookedFees")))
            End If
            If (Not (ds.Tables("BranchCompanies")) Is Nothing) Then
                MyBase.Tables.Add(New BranchCompaniesDataTable(ds.Tables("BranchCompanies")))
            End If
            If (Not (ds.Tables("CandidateRefs")) Is Nothing) Then
                MyBase.Tables.Add(New CandidateRefsDataTable(ds.Tables("CandidateRefs")))
            End If
            If (Not (ds.Tables("Candidates")) Is Nothing) Then
                MyBase.Tables.Add(New CandidatesDataTable(ds.Tables("Candidates")))
            End If
            If (Not (ds.Tables("CandidatesList2")) Is Nothing) Then
                MyBase.Tables.Add(New CandidatesList2DataTable(ds.Tables("CandidatesList2")))
            End If
            If (Not (ds.Tables("Certificates")) Is Nothing) Then
                MyBase.Tables.Add(New CertificatesDataTable(ds.Tables("Certificates")))
            End If
            If (Not (ds.Tables("Certifications")) Is Nothing) Then
                MyBase.Tables.Add(New CertificationsDataTable(ds.Tables("Certifications")))
            End If
            If (Not (ds.Tables("ClientTerms")) Is Nothing) Then
                MyBase.Tables.Add(New ClientTermsDataTable(ds.Tables("ClientTerms")))
            End If
            If (Not (ds.Tables("Collections")) Is Nothing) Then
                MyBase.Tables.Add(New CollectionsDataTable(ds.Tables("Collections")))
            End If
            If (Not (ds.Tables("Companies")) Is Nothing) Then
                MyBase.Tables.Add(New CompaniesDataTable(ds.Tables("Companies")))
            End If
            If (Not (ds.Tables("Compliance")) Is Nothing) Then
                MyBase.Tables.Add(New ComplianceDataTable(ds.Tables("Compliance")))
            End If
            If (Not (ds.Tables("Contacts")) Is Nothing) Then
                MyBase.Tables.Add(New ContactsDataTable(ds.Tables("Contacts")))
            End If
            If (Not (ds.Tables("ContactStatus")) Is Nothing) Then
                MyBase.Tables.Add(New ContactStatusDataTable(ds.Tables("ContactStatus")))
            End If
            If (Not (ds.Tables("Contractors")) Is Nothing) Then
                MyBase.Tables.Add(New ContractorsDataTable(ds.Tables("Contractors")))
            End If
            If (Not (ds.Tables("Contracts2")) Is Nothing) Then
                MyBase.Tables.Add(New Contracts2DataTable(ds.Tables("Contracts2")))
            End If
            If (Not (ds.Tables("Counties")) Is Nothing) Then
                MyBase.Tables.Add(New CountiesDataTable(ds.Tables("Counties")))
            End If
            If (Not (ds.Tables("Countries")) Is Nothing) Then
                MyBase.Tables.Add(New CountriesDataTable(ds.Tables("Countries")))
            End If
            If (Not (ds.Tables("Desktop")) Is Nothing) Then
                MyBase.Tables.Add(New DesktopDataTable(ds.Tables("Desktop")))
            End If
            If (Not (ds.Tables("DiaryTable")) Is Nothing) Then
                MyBase.Tables.Add(New DiaryTableDataTable(ds.Tables("DiaryTable")))
            End If
            If (Not (ds.Tables("Disbursements")) Is Nothing) Then
                MyBase.Tables.Add(New DisbursementsDataTable(ds.Tables("Disbursements")))
            End If
            If (Not (ds.Tables("Disciplines")) Is Nothing) Then
                MyBase.Tables.Add(New DisciplinesDataTable(ds.Tables("Disciplines")))
            End If
            If (Not (ds.Tables("Employments")) Is Nothing) Then
                MyBase.Tables.Add(New EmploymentsDataTable(ds.Tables("Employments")))
            End If
            If (Not (ds.Tables("GeoPostcodes")) Is Nothing) Then
                MyBase.Tables.Add(New GeoPostcodesDataTable(ds.Tables("GeoPostcodes")))
            End If
            If (Not (ds.Tables("GeoPostcodesD")) Is Nothing) Then
                MyBase.Tables.Add(New GeoPostcodesDDataTable(ds.Tables("GeoPostcodesD")))
            End If
            If (Not (ds.Tables("GeoPostcodesUS")) Is Nothing) Then
                MyBase.Tables.Add(New GeoPostcodesUSDataTable(ds.Tables("GeoPostcodesUS")))
            End If
            If (Not (ds.Tables("HotLists")) Is Nothing) Then
                MyBase.Tables.Add(New HotListsDataTable(ds.Tables("HotLists")))
            End If
            If (Not (ds.Tables("Interviews")) Is Nothing) Then
                MyBase.Tables.Add(New InterviewsDataTable(ds.Tables("Interviews")))
            End If
            If (Not (ds.Tables("InvoiceItems")) Is Nothing) Then
                MyBase.Tables.Add(New InvoiceItemsDataTable(ds.Tables("InvoiceItems")))
            End If
            If (Not (ds.Tables("Invoices")) Is Nothing) Then
                MyBase.Tables.Add(New InvoicesDataTable(ds.Tables("Invoices")))
            End If
            If (Not (ds.Tables("JobTitles")) Is Nothing) Then
                MyBase.Tables.Add(New JobTitlesDataTable(ds.Tables("JobTitles")))
            End If
            If (Not (ds.Tables("Journal")) Is Nothing) Then
                MyBase.Tables.Add(New JournalDataTable(ds.Tables("Journal")))
            End If
            If (Not (ds.Tables("Leads")) Is Nothing) Then
                MyBase.Tables.Add(New LeadsDataTable(ds.Tables("Leads")))
            End If
            If (Not (ds.Tables("Locations")) Is Nothing) Then
                MyBase.Tables.Add(New LocationsDataTable(ds.Tables("Locations")))
            End If
            If (Not (ds.Tables("LogData")) Is Nothing) Then
                MyBase.Tables.Add(New LogDataDataTable(ds.Tables("LogData")))
            End If
            If (Not (ds.Tables("LogDataIndex")) Is Nothing) Then
                MyBase.Tables.Add(New LogDataIndexDataTable(ds.Tables("LogDataIndex")))
            End If
            If (Not (ds.Tables("LogItems")) Is Nothing) Then
                MyBase.Tables.Add(New LogItemsDataTable(ds.Tables("LogItems")))
            End If
            If (Not (ds.Tables("LogNotes2")) Is Nothing) Then
                MyBase.Tables.Add(New LogNotes2DataTable(ds.Tables("LogNotes2")))
            End If
            If (Not (ds.Tables("LogsArchive")) Is Nothing) Then
                MyBase.Tables.Add(New LogsArchiveDataTable(ds.Tables("LogsArchive")))
            End If
            If (Not (ds.Tables("MarketMap")) Is Nothing) Then
                MyBase.Tables.Add(New MarketMapDataTable(ds.Tables("MarketMap")))
            End If
            If (Not (ds.Tables("Notes")) Is Nothing) Then
                MyBase.Tables.Add(New NotesDataTable(ds.Tables("Notes")))
            End If
            If (Not (ds.Tables("Offers")) Is Nothing) Then
                MyBase.Tables.Add(New OffersDataTable(ds.Tables("Offers")))
            End If
            If (Not (ds.Tables("Offices")) Is Nothing) Then
                MyBase.Tables.Add(New OfficesDataTable(ds.Tables("Offices")))
            End If
            If (Not (ds.Tables("OperativesTime")) Is Nothing) Then
                MyBase.Tables.Add(New OperativesTimeDataTable(ds.Tables("OperativesTime")))
            End If
            If (Not (ds.Tables("PendingContracts")) Is Nothing) Then
                MyBase.Tables.Add(New PendingContractsDataTable(ds.Tables("PendingContracts")))
            End If
            If (Not (ds.Tables("Placements")) Is Nothing) Then
                MyBase.Tables.Add(New PlacementsDataTable(ds.Tables("Placements")))
            End If
            If (Not (ds.Tables("ProfileInstances")) Is Nothing) Then
                MyBase.Tables.Add(New ProfileInstancesDataTable(ds.Tables("ProfileInstances")))
            End If
            If (Not (ds.Tables("Profiles")) Is Nothing) Then
                MyBase.Tables.Add(New ProfilesDataTable(ds.Tables("Profiles")))
            End If
            If (Not (ds.Tables("Query")) Is Nothing) Then
                MyBase.Tables.Add(New QueryDataTable(ds.Tables("Query")))
            End If
            If (Not (ds.Tables("RateInstances")) Is Nothing) Then
                MyBase.Tables.Add(New RateInstancesDataTable(ds.Tables("RateInstances")))
            End If
            If (Not (ds.Tables("Rates")) Is Nothing) Then
                MyBase.Tables.Add(New RatesDataTable(ds.Tables("Rates")))
            End If
            If (Not (ds.Tables("Searches")) Is Nothing) Then
                MyBase.Tables.Add(New SearchesDataTable(ds.Tables("Searches")))
            End If
            If (Not (ds.Tables("SearchItems")) Is Nothing) Then
                MyBase.Tables.Add(New SearchItemsDataTable(ds.Tables("SearchItems")))
            End If
            If (Not (ds.Tables("SectorInstances")) Is Nothing) Then
                MyBase.Tables.Add(New SectorInstancesDataTable(ds.Tables("SectorInstances")))
            End If
            If (Not (ds.Tables("Sectors")) Is Nothing) Then
                MyBase.Tables.Add(New SectorsDataTable(ds.Tables("Sectors")))
            End If
            If (Not (ds.Tables("Segments")) Is Nothing) Then
                MyBase.Tables.Add(New SegmentsDataTable(ds.Tables("Segments")))
            End If
            If (Not (ds.Tables("Services")) Is Nothing) Then
                MyBase.Tables.Add(New ServicesDataTable(ds.Tables("Services")))
            End If
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                MyBase.Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
            End If
            If (Not (ds.Tables("SgmtInstances")) Is Nothing) Then
                MyBase.Tables.Add(New SgmtInstancesDataTable(ds.Tables("SgmtInstances")))
            End If
            If (Not (ds.Tables("Shifts")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftsDataTable(ds.Tables("Shifts")))
            End If
            If (Not (ds.Tables("SkillAliases")) Is Nothing) Then
                MyBase.Tables.Add(New SkillAliasesDataTable(ds.Tables("SkillAliases")))
            End If
            If (Not (ds.Tables("SkillInstances")) Is Nothing) Then
                MyBase.Tables.Add(New SkillInstancesDataTable(ds.Tables("SkillInstances")))
            End If
            If (Not (ds.Tables("Skills")) Is Nothing) Then
                MyBase.Tables.Add(New SkillsDataTable(ds.Tables("Skills")))
            End If
            If (Not (ds.Tables("SMSTexts")) Is Nothing) Then
                MyBase.Tables.Add(New SMSTextsDataTable(ds.Tables("SMSTexts")))
            End If
            If (Not (ds.Tables("StaffDays")) Is Nothing) Then
                MyBase.Tables.Add(New StaffDaysDataTable(ds.Tables("StaffDays")))
            End If
            If (Not (ds.Tables("Status")) Is Nothing) Then
                MyBase.Tables.Add(New StatusDataTable(ds.Tables("Status")))
            End If
            If (Not (ds.Tables("SubLocations")) Is Nothing) Then
                MyBase.Tables.Add(New SubLocationsDataTable(ds.Tables("SubLocations")))
            End If
            If (Not (ds.Tables("Teams")) Is Nothing) Then
                MyBase.Tables.Add(New TeamsDataTable(ds.Tables("Teams")))
            End If
            If (Not (ds.Tables("TimeRegister")) Is Nothing) Then
                MyBase.Tables.Add(New TimeRegisterDataTable(ds.Tables("TimeRegister")))
            End If
            If (Not (ds.Tables("Titles")) Is Nothing) Then
                MyBase.Tables.Add(New TitlesDataTable(ds.Tables("Titles")))
            End If
            If (Not (ds.Tables("Types")) Is Nothing) Then
                MyBase.Tables.Add(New TypesDataTable(ds.Tables("Types")))
            End If
            If (Not (ds.Tables("UserActivities")) Is Nothing) Then
                MyBase.Tables.Add(New UserActivitiesDataTable(ds.Tables("UserActivities")))
            End If
            If (Not (ds.Tables("Users")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataTable(ds.Tables("Users")))
            End If
            If (Not (ds.Tables("Vacancies")) Is Nothing) Then
                MyBase.Tables.Add(New VacanciesDataTable(ds.Tables("Vacancies")))
            End If
            If (Not (ds.Tables("WebVacancies")) Is Nothing) Then
                MyBase.Tables.Add(New WebVacanciesDataTable(ds.Tables("WebVacancies")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Addresses() As AddressesDataTable
        Get
            Return Me.tableAddresses
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Attachments() As AttachmentsDataTable
        Get
            Return Me.tableAttachments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Availability() As AvailabilityDataTable
        Get
            Return Me.tableAvailability
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BankDetails() As BankDetailsDataTable
        Get
            Return Me.tableBankDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Blacklists() As BlacklistsDataTable
        Get
            Return Me.tableBlacklists
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BookedFees() As BookedFeesDataTable
        Get
            Return Me.tableBookedFees
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BranchCompanies() As BranchCompaniesDataTable
        Get
            Return Me.tableBranchCompanies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CandidateRefs() As CandidateRefsDataTable
        Get
            Return Me.tableCandidateRefs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Candidates() As CandidatesDataTable
        Get
            Return Me.tableCandidates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CandidatesList2() As CandidatesList2DataTable
        Get
            Return Me.tableCandidatesList2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Certificates() As CertificatesDataTable
        Get
            Return Me.tableCertificates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Certifications() As CertificationsDataTable
        Get
            Return Me.tableCertifications
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ClientTerms() As ClientTermsDataTable
        Get
            Return Me.tableClientTerms
        End Get
    End Property
    
End Class
