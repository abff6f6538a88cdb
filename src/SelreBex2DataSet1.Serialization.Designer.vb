Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Users() As UsersDataTable
        Get
            Return Me.tableUsers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Vacancies() As VacanciesDataTable
        Get
            Return Me.tableVacancies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WebVacancies() As WebVacanciesDataTable
        Get
            Return Me.tableWebVacancies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SelreBex2DataSet1 = CType(MyBase.Clone,SelreBex2DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
