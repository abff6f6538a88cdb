CREATE TABLE [Contacts] (
  [ContactId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Descriptor] int NULL,
  [LastUpdate] datetime NULL,
  [UserName] nvarchar(100) NULL,
  [UserId] nvarchar(30) NULL,
  [FirstName] nvarchar(50) NULL,
  [LastName] nvarchar(100) NULL,
  [DisplayName] nvarchar(100) NULL,
  [Type] nvarchar(50) NULL,
  [Title] nvarchar(25) NULL,
  [JobTitle] nvarchar(250) NULL,
  [Company] nvarchar(100) NULL,
  [CompanyId] nvarchar(30) NULL,
  [Department] nvarchar(100) NULL,
  [Sector] nvarchar(100) NULL,
  [RegDate] datetime NULL,
  [Email] nvarchar(200) NULL,
  [EMail2] nvarchar(200) NULL,
  [AgreedToEmail] bit NULL,
  [AgreedTerms] bit NULL,
  [DirectTel] nvarchar(50) NULL,
  [WorkTel] nvarchar(50) NULL,
  [MobileTel] nvarchar(50) NULL,
  [HomeTel] nvarchar(50) NULL,
  [Fax] nvarchar(50) NULL,
  [WebSite] nvarchar(250) NULL,
  [Address1] nvarchar(100) NULL,
  [Address2] nvarchar(100) NULL,
  [Address3] nvarchar(100) NULL,
  [City] nvarchar(50) NULL,
  [County] nvarchar(50) NULL,
  [Country] nvarchar(50) NULL,
  [Comments] nvarchar(MAX) NULL,
  [ContactStatus] nvarchar(100) NULL,
  [ContactSource] nvarchar(100) NULL,
  [KeySkill] nvarchar(100) NULL,
  [Source] nvarchar(100) NULL,
  [Check1] bit NULL,
  [Check2] bit NULL,
  [Location] nvarchar(50) NULL,
  [PrimarySkills] nvarchar(10) NULL,
  [HotList] nvarchar(10) NULL,
  [AltContact] nvarchar(100) NULL,
  [AltContactId] nvarchar(30) NULL,
  [MoreOnFIle] bit NULL,
  [GridEast] int NULL,
  [GridNorth] int NULL,
  [Longitude] float NULL,
  [Latitude] float NULL,
  [PostCode] nvarchar(25) NULL,
  [LastReviewDate] datetime NULL,
  [DateEmailed] datetime NULL,
  [Segment] nvarchar(50) NULL,
  [CandidateRef] int NULL,
  [ImportKey] nvarchar(100) NULL,
  [LastMailShot] datetime NULL,
  [HasSkills] bit NULL,
  [Distance] int NULL,
  [Newsletter] bit NULL,
  [HasCertifications] bit NULL,
  [ChartParent] nvarchar(30) NULL,
  [LastUser] nvarchar(30) NULL,
  [Discipline] nvarchar(100) NULL,
  [JobCategory] nvarchar(100) NULL,
  [Restricted] bit NULL,
  [CompanyStartDate] datetime NULL,
  [StartYear] int NULL,
  [IsMaleGender] bit NULL,
  [IsHomeAddress] bit NULL,
  [StarRating] int NULL,
  [AlsoKnownAs] nvarchar(100) NULL,
  [CallStatus] nvarchar(50) NULL,
  [DateLastCalled] datetime NULL,
  [VoIPReference] nvarchar(50) NULL,
  [Email3] nvarchar(200) NULL,
  [SubLocation] nvarchar(50) NULL,
  [HomeCity] nvarchar(50) NULL,
  [ExperienceInYears] decimal(18,2) NULL,
  [DateExperienceSet] datetime NULL,
  [HitCount] int NULL,
  [Score] int NULL,
  [DateStarsSet] datetime NULL,
  [SkillsHitCount] int NULL,
  [AccessList] nvarchar(25) NULL,
  [InClientEmployment] bit NULL,
  [TimeZoneName] nvarchar(50) NULL,
  [DateCVAdded] datetime NULL,
  [CurrentSalary] int NULL,
  [TelTemplate] nvarchar(50) NULL,
  [MobileTelTemplate] nvarchar(50) NULL,
  [HomeTelTemplate] nvarchar(50) NULL,
  [RelocationStatus] nvarchar(50) NULL,
  [Embargoed] bit NULL,
  [Export] bit NULL,
  [LinkedInConnected] bit NULL,
  [CanText] bit NULL,
  [GDPRStatus] nvarchar(50) NULL,
  [DateStatusChanged] datetime NULL,
  [Username2] nvarchar(100) NULL,
  [Gender] nvarchar(20) NULL
);
CREATE TABLE [Candidates] (
  [ContactId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Descriptor] int NULL,
  [DoB] datetime NULL,
  [NINumber] nvarchar(25) NULL,
  [Nationality] nvarchar(100) NULL,
  [WorkPermitRequired] bit NULL,
  [Availability] datetime NULL,
  [DriveLicence] bit NULL,
  [CanRelocate] bit NULL,
  [RefsChecked] bit NULL,
  [Placed] bit NULL,
  [PermanentJob] nvarchar(25) NULL,
  [FullTimeJob] nvarchar(25) NULL,
  [SubLocation] nvarchar(50) NULL,
  [PositionWanted] nvarchar(250) NULL,
  [SectorWanted] nvarchar(100) NULL,
  [SalaryWanted] int NULL,
  [JobType] nvarchar(25) NULL,
  [CurrentSalary] int NULL,
  [ReasonDeclined] nvarchar(1000) NULL,
  [StartDate] datetime NULL,
  [StartingSalary] nvarchar(25) NULL,
  [SegmentWanted] nvarchar(50) NULL,
  [HasCSCS] bit NULL,
  [CSCSNo] nvarchar(30) NULL,
  [HasWorkPermit] bit NULL,
  [PayRollNo] nvarchar(25) NULL,
  [RejectedKQ] bit NULL,
  [RejectedComp] bit NULL,
  [InvitedToAC] bit NULL,
  [Benefits] nvarchar(300) NULL,
  [IsContractor] bit NULL,
  [LocationWanted] nvarchar(200) NULL,
  [Currency1] nvarchar(20) NULL,
  [Currency2] nvarchar(20) NULL,
  [Currency3] nvarchar(20) NULL,
  [Nationality2] nvarchar(100) NULL,
  [NoticePeriod] nvarchar(30) NULL,
  [Lastupdate] datetime NULL,
  [Bonus] nvarchar(250) NULL,
  [CanWorkAbroad] bit NULL,
  [DateSalaryEntered] datetime NULL,
  [AvailabilityStatus] nvarchar(30) NULL,
  [JobNotes] nvarchar(500) NULL,
  [DateCVAdded] datetime NULL,
  [UmbrellaCompany] nvarchar(50) NULL,
  [SalaryWanted2] int NULL,
  [Negotiable] bit NULL
);
CREATE TABLE [Companies] (
  [CompanyId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CompanyName] nvarchar(100) NULL,
  [Description] nvarchar(MAX) NULL,
  [WebSite] nvarchar(100) NULL,
  [TelNo] nvarchar(50) NULL,
  [Sector] nvarchar(100) NULL,
  [CompanySkills] nvarchar(100) NULL,
  [CompanyLog] nvarchar(25) NULL,
  [UserId] nvarchar(30) NULL,
  [Owner] nvarchar(100) NULL,
  [RegDate] datetime NULL,
  [Lastupdate] datetime NULL,
  [Postcode] nvarchar(15) NULL,
  [HotList] nvarchar(100) NULL,
  [MoreOnFile] bit NULL,
  [CompanyRegNo] nvarchar(25) NULL,
  [VATNo] nvarchar(25) NULL,
  [AccountsContact] nvarchar(50) NULL,
  [AccountsId] nvarchar(30) NULL,
  [GridEast] int NULL,
  [GridNorth] int NULL,
  [Longitude] float NULL,
  [Latitude] float NULL,
  [Location] nvarchar(50) NULL,
  [Segment] nvarchar(50) NULL,
  [HasSkills] bit NULL,
  [DateNextCall] datetime NULL,
  [Distance] int NULL,
  [HeadCount] int NULL,
  [ParentCompany] nvarchar(200) NULL,
  [TermsAgreed] bit NULL,
  [ParentCompanyId] nvarchar(30) NULL,
  [LastUser] nvarchar(30) NULL,
  [CompanyStatus] nvarchar(100) NULL,
  [Email] nvarchar(200) NULL,
  [Restricted] bit NULL,
  [StarRating] int NULL,
  [RedFlag] bit NULL,
  [CreditLimit] money NULL,
  [CurrentInvoiceTotal] money NULL,
  [SubLocation] nvarchar(50) NULL,
  [Country] nvarchar(50) NULL,
  [SkillsHitCount] int NULL,
  [PrePaidDays] decimal(18,2) NULL,
  [AccessList] nvarchar(25) NULL,
  [IsClient] bit NULL,
  [CompanySource] nvarchar(100) NULL,
  [TimeZoneName] nvarchar(50) NULL,
  [TelTemplate] nvarchar(20) NULL,
  [CareersPageURL] nvarchar(150) NULL,
  [Embargoed] bit NULL,
  [EmbargoExpiry] datetime NULL
);
CREATE TABLE [Vacancies] (
  [JobNumber] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContactId] nvarchar(30) NULL,
  [Status] int NULL,
  [UserName] nvarchar(100) NULL,
  [DisplayName] nvarchar(100) NULL,
  [JobStatus] nvarchar(50) NULL,
  [JobTitle] nvarchar(250) NULL,
  [Sector] nvarchar(100) NULL,
  [Company] nvarchar(100) NULL,
  [Location] nvarchar(50) NULL,
  [RegDate] datetime NULL,
  [VacancyType] nvarchar(40) NULL,
  [VacancyDetails] nvarchar(MAX) NULL,
  [KeySkills] nvarchar(500) NULL,
  [PermanentJob] nvarchar(25) NULL,
  [LastUpdate] datetime NULL,
  [PermTemp] bit NULL,
  [FullPart] bit NULL,
  [VacanciesCount] nvarchar(10) NULL,
  [Salary] int NULL,
  [Salary1] int NULL,
  [Benefits] nvarchar(200) NULL,
  [StartDate] datetime NULL,
  [EndDate] datetime NULL,
  [FullTimeJob] nvarchar(25) NULL,
  [Fee] nvarchar(25) NULL,
  [JCRef] nvarchar(25) NULL,
  [JCManager] nvarchar(25) NULL,
  [JCTel] nvarchar(25) NULL,
  [VacancyId] int NULL,
  [ReportTo] nvarchar(25) NULL,
  [Site] nvarchar(25) NULL,
  [HoursofWork] nvarchar(25) NULL,
  [Department] nvarchar(25) NULL,
  [MoreOnFile] bit NULL,
  [GridEast] int NULL,
  [GridNorth] int NULL,
  [Longitude] float NULL,
  [Latitude] float NULL,
  [Segment] nvarchar(50) NULL,
  [TargetCVs] int NULL,
  [Postcode] nvarchar(25) NULL,
  [PaymentTerms] int NULL,
  [RebatePeriod] nvarchar(30) NULL,
  [UserId] nvarchar(30) NULL,
  [HasSkills] bit NULL,
  [Distance] int NULL,
  [UserReference] nvarchar(50) NULL,
  [Currency1] nvarchar(20) NULL,
  [Currency2] nvarchar(20) NULL,
  [CompanyId] nvarchar(30) NULL,
  [ShowOnWebsite] bit NULL,
  [WebCategory] nvarchar(75) NULL,
  [LastUser] nvarchar(30) NULL,
  [Discipline] nvarchar(100) NULL,
  [VacancySource] nvarchar(100) NULL,
  [SubLocation] nvarchar(50) NULL,
  [ContactEmailAddress] nvarchar(200) NULL,
  [ContactName] nvarchar(100) NULL,
  [JobIdOnWeb] nvarchar(100) NULL,
  [SkillsHitCount] int NULL,
  [AccessList] nvarchar(25) NULL,
  [JobURL] nvarchar(150) NULL,
  [SignedOff] bit NULL,
  [ProgressStageNo] int NULL,
  [PotentialFee] decimal(18,2) NULL,
  [MarginPerDay] decimal(18,2) NULL,
  [DurationInWeeks] int NULL,
  [DaysPerWeek] int NULL,
  [ProgressStage] nvarchar(75) NULL,
  [Confidential] bit NULL,
  [Username2] nvarchar(100) NULL,
  [Username3] nvarchar(100) NULL,
  [DateClosed] datetime NULL,
  [PositionRU] nvarchar(75) NULL
);
CREATE TABLE [CandidatesList2] (
  [ShortListId] nvarchar(30) NOT NULL PRIMARY KEY,
  [JobNumber] nvarchar(30) NULL,
  [ContactId] nvarchar(30) NULL,
  [DisplayName] nvarchar(100) NULL,
  [Interested] bit NULL,
  [NotInterested] bit NULL,
  [CVReceived] bit NULL,
  [CVRevised] bit NULL,
  [CVSent] bit NULL,
  [DateCVSent] datetime NULL,
  [ToBeArranged] bit NULL,
  [Interview1] datetime NULL,
  [Interviewer] nvarchar(30) NULL,
  [InterviewNumber] nvarchar(10) NULL,
  [Rejected] bit NULL,
  [Offered] bit NULL,
  [Accepted] bit NULL,
  [Notes] nvarchar(1000) NULL,
  [LastUpdate] datetime NULL,
  [UserName] nvarchar(100) NULL,
  [Withdrawn] bit NULL,
  [StartDate] datetime NULL,
  [ContactSource] nvarchar(50) NULL,
  [RejectedOffer] bit NULL,
  [UserId] nvarchar(30) NULL,
  [ClientId] nvarchar(30) NULL,
  [RegDate] datetime NULL,
  [Position] nvarchar(200) NULL,
  [ClientName] nvarchar(100) NULL,
  [Company] nvarchar(100) NULL,
  [CompanyId] nvarchar(30) NULL,
  [OnHold] bit NULL,
  [IsSource] bit NULL,
  [OfferId] nvarchar(30) NULL,
  [ReplacementNeeded] bit NULL,
  [NotesId] nvarchar(30) NULL
);
CREATE TABLE [Interviews] (
  [InterviewId] nvarchar(30) NOT NULL PRIMARY KEY,
  [InterviewDate] datetime NULL,
  [InterviewerId] nvarchar(30) NULL,
  [Interviewer] nvarchar(100) NULL,
  [Company] nvarchar(100) NULL,
  [CandidateId] nvarchar(30) NULL,
  [ClientId] nvarchar(30) NULL,
  [VacancyId] nvarchar(30) NULL,
  [Username] nvarchar(100) NULL
);
CREATE TABLE [LogItems] (
  [LogItemId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ItemId] nvarchar(30) NULL,
  [LogDate] datetime NULL,
  [Subject] nvarchar(500) NULL,
  [Type] int NULL,
  [ShortUser] nvarchar(25) NULL,
  [Icon] int NULL,
  [HasLogData] bit NULL,
  [Highlight] bit NULL,
  [Tag] int NULL
);
CREATE TABLE [LogData] (
  [LogDataId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Text] nvarchar(MAX) NULL
);
CREATE TABLE [LogDataIndex] (
  [LogDataIndexId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ItemId] nvarchar(30) NULL,
  [LogDataId] nvarchar(30) NULL
);
CREATE TABLE [Attachments] (
  [AttachmentId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Id] nvarchar(30) NULL,
  [Type] int NULL,
  [AttachmentType] int NULL,
  [Ref] nvarchar(250) NULL,
  [Folder] nvarchar(250) NULL,
  [Filename] nvarchar(250) NULL,
  [Text] nvarchar(500) NULL,
  [DateAttached] datetime NULL
);
CREATE TABLE [Services] (
  [ServiceId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ServiceType] int NULL,
  [SiteCode] nvarchar(50) NULL,
  [ServiceName] nvarchar(100) NULL,
  [ServiceProvider] nvarchar(250) NULL,
  [ConnectionString] nvarchar(500) NULL,
  [LogonName] nvarchar(100) NULL,
  [Password] nvarchar(100) NULL,
  [AuthorisationCode] nvarchar(50) NULL,
  [Description] nvarchar(250) NULL,
  [Status] nvarchar(100) NULL,
  [ItemValue1] nvarchar(50) NULL,
  [ItemValue2] nvarchar(50) NULL,
  [BackupTime] datetime NULL,
  [LastBackup] datetime NULL,
  [ExpiryDate] datetime NULL,
  [UsersLicenced] int NULL,
  [Version] nvarchar(25) NULL
);
CREATE TABLE [Settings] (
  [SettingsId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Id] int NULL,
  [UserName] nvarchar(100) NULL,
  [StrValue1] nvarchar(500) NULL,
  [StrValue2] nvarchar(500) NULL,
  [BoolValue1] bit NULL,
  [IntValue1] int NULL,
  [SettingDate] datetime NULL,
  [UserId] nvarchar(30) NULL
);
CREATE TABLE [Journal] (
  [EventId] nvarchar(30) NOT NULL PRIMARY KEY,
  [EventDate] datetime NULL,
  [Event] int NULL,
  [Username] nvarchar(100) NULL,
  [Text] nvarchar(1000) NULL,
  [Value] int NULL,
  [Type] nvarchar(50) NULL,
  [EntityId] nvarchar(30) NULL,
  [Name] nvarchar(100) NULL,
  [UserId] nvarchar(30) NULL,
  [RegDate] datetime NULL
);
CREATE TABLE [Users] (
  [UserId] nvarchar(30) NOT NULL PRIMARY KEY,
  [UserName] nvarchar(100) NULL,
  [Password] nvarchar(30) NULL,
  [ShortUser] nvarchar(25) NULL,
  [BackColour] int NULL,
  [ForeColour] int NULL,
  [Email] nvarchar(200) NULL,
  [UIStyle] nvarchar(50) NULL,
  [SiteName] nvarchar(50) NULL,
  [Entered] datetime NULL,
  [AllowDelete] bit NULL,
  [AllowExport] bit NULL,
  [AllowMenuAccess] bit NULL,
  [SalesCallsTarget] int NULL,
  [Manager] nvarchar(100) NULL,
  [DefaultSector] nvarchar(100) NULL,
  [DefaultSegment] nvarchar(50) NULL,
  [Lastupdate] datetime NULL,
  [AllowBulkEmail] bit NULL,
  [TeamId] nvarchar(30) NULL,
  [Country] nvarchar(100) NULL,
  [Office] nvarchar(100) NULL,
  [UserStatus] int NULL,
  [AllowRestrictedAccess] bit NULL,
  [CanSetRestrictedStatus] bit NULL,
  [SignaturesOnServer] bit NULL,
  [RSClientVersion] nvarchar(25) NULL,
  [WebSiteUsername] nvarchar(100) NULL,
  [WebSitePassword] nvarchar(50) NULL,
  [UserJobTitle] nvarchar(100) NULL,
  [Suspended] bit NULL,
  [StartDate] datetime NULL,
  [FinishDate] datetime NULL,
  [SalesTarget] int NULL,
  [DonkyUserId] nvarchar(50) NULL,
  [AllowGDPRDeletes] bit NULL,
  [SendNewsStatus] int NULL,
  [NewsEmailAddress] nvarchar(200) NULL,
  [OfficeTel] nvarchar(100) NULL,
  [OfficeDDI] nvarchar(100) NULL,
  [MobileTel] nvarchar(100) NULL
);
CREATE TABLE [BankDetails] (
  [BankDetailsId] nvarchar(30) NOT NULL PRIMARY KEY,
  [BankName] nvarchar(100) NULL,
  [BankAddr1] nvarchar(100) NULL,
  [BankAddr2] nvarchar(100) NULL,
  [BankAddr3] nvarchar(100) NULL,
  [BankPostCode] nvarchar(25) NULL,
  [SortCode] nvarchar(25) NULL,
  [AccountName] nvarchar(100) NULL,
  [AccountNo] nvarchar(50) NULL,
  [RollNo] nvarchar(50) NULL,
  [CISNo] nvarchar(50) NULL,
  [SwiftAddress] nvarchar(50) NULL,
  [UTRPersonal] nvarchar(50) NULL,
  [UTRCompany] nvarchar(50) NULL,
  [TaxStatus] nvarchar(50) NULL,
  [Export] bit NULL,
  [Lastupdate] datetime NULL
);
CREATE TABLE [Contracts2] (
  [ContractId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CompanyName] nvarchar(100) NULL,
  [CompanyId] nvarchar(30) NULL,
  [ClientId] nvarchar(30) NULL,
  [DisplayName] nvarchar(100) NULL,
  [StartDate] datetime NULL,
  [EndDate] datetime NULL,
  [PurchaseRef] nvarchar(100) NULL,
  [Location] nvarchar(50) NULL,
  [Username] nvarchar(100) NULL,
  [UserId] nvarchar(30) NULL,
  [Payplan] int NULL,
  [StandardHours] decimal(18,2) NULL,
  [Status] nvarchar(20) NULL,
  [Notes] nvarchar(1000) NULL,
  [Description] nvarchar(100) NULL,
  [Lastupdate] datetime NULL,
  [ReportTo] nvarchar(50) NULL,
  [InvoicesTo] nvarchar(50) NULL,
  [Sector] nvarchar(100) NULL,
  [Segment] nvarchar(50) NULL,
  [SiteName] nvarchar(30) NULL,
  [ClientAccount] nvarchar(30) NULL,
  [SiteReference] nvarchar(30) NULL,
  [CurrentWeekEnd] datetime NULL,
  [OperativeId] nvarchar(30) NULL,
  [PayRollNo] nvarchar(50) NULL,
  [WorkMon] bit NULL,
  [WorkTue] bit NULL,
  [WorkWed] bit NULL,
  [WorkThu] bit NULL,
  [WorkFri] bit NULL,
  [WorkSat] bit NULL,
  [WorkSun] bit NULL,
  [PAYE] nvarchar(50) NULL,
  [ShiftId] nvarchar(30) NULL,
  [ContractType] nvarchar(20) NULL,
  [StarRating] int NULL,
  [RegDate] datetime NULL,
  [NominalCode] nvarchar(50) NULL,
  [WorkHours] nvarchar(50) NULL,
  [ChargeRate] money NULL,
  [PayRate] money NULL,
  [Currency] nvarchar(10) NULL,
  [VacancyId] nvarchar(30) NULL,
  [ShiftTimes] nvarchar(50) NULL,
  [Comments] nvarchar(50) NULL,
  [KeySkill1] nvarchar(50) NULL,
  [KeySkill2] nvarchar(50) NULL,
  [IsExtension] bit NULL,
  [EstimatedValue] money NULL,
  [Export] bit NULL,
  [Shift] nvarchar(50) NULL,
  [CandidateProvider] nvarchar(100) NULL,
  [PercentFeeShare] int NULL,
  [ParentContract] nvarchar(30) NULL,
  [VATNo] nvarchar(50) NULL,
  [VATExempt] bit NULL,
  [SentToDashboard] bit NULL
);
CREATE TABLE [Addresses] (
  [AddressId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContactId] nvarchar(30) NULL,
  [Address1] nvarchar(100) NULL,
  [Address2] nvarchar(100) NULL,
  [Address3] nvarchar(100) NULL,
  [City] nvarchar(50) NULL,
  [Postcode] nvarchar(25) NULL,
  [Department] nvarchar(100) NULL
);
CREATE TABLE [ClientTerms] (
  [ContactId] nvarchar(30) NOT NULL PRIMARY KEY,
  [VATExempt] bit NULL,
  [VATNo] nvarchar(50) NULL,
  [InvoiceMethod] nvarchar(50) NULL,
  [InvoiceType] nvarchar(50) NULL,
  [BackOfficeRef] nvarchar(50) NULL,
  [InvoiceEmailAddress] nvarchar(200) NULL,
  [AccountsTelNo] nvarchar(50) NULL
);
CREATE TABLE [Contractors] (
  [ContactId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CompanyName] nvarchar(100) NULL,
  [CompanyRegNo] nvarchar(25) NULL,
  [CompanyVATNo] nvarchar(25) NULL,
  [CompanyEmail] nvarchar(200) NULL
);
CREATE TABLE [CandidateRefs] (
  [RefsId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Lastupdate] datetime NULL
);
CREATE TABLE [Notes] (
  [NotesId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContactId] nvarchar(30) NULL,
  [SeqNo] int NULL,
  [Text] nvarchar(MAX) NULL
);
CREATE TABLE [Desktop] (
  [DesktopId] nvarchar(30) NOT NULL PRIMARY KEY,
  [UserName] nvarchar(100) NULL,
  [DeskTopType] int NULL,
  [Ref] nvarchar(250) NULL,
  [Folder] nvarchar(250) NULL,
  [Filename] nvarchar(250) NULL,
  [Text] nvarchar(500) NULL,
  [XCoord] int NULL,
  [YCoord] int NULL,
  [UserId] nvarchar(30) NULL
);
CREATE TABLE [DiaryTable] (
  [DiaryId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Username] nvarchar(100) NULL,
  [Type] int NULL,
  [ItemDate] datetime NULL
);
CREATE TABLE [OperativesTime] (
  [Id] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContractId] nvarchar(30) NULL,
  [OperativeId] nvarchar(30) NULL,
  [JobTitle] nvarchar(250) NULL,
  [WeekEnding] datetime NULL,
  [Notes] nvarchar(1000) NULL,
  [Mon] bit NULL,
  [Tue] bit NULL,
  [Wed] bit NULL,
  [Thu] bit NULL,
  [Fri] bit NULL,
  [Sat] bit NULL,
  [Sun] bit NULL,
  [PayrollNo] nvarchar(25) NULL,
  [PAYE] nvarchar(25) NULL,
  [MobileTel] nvarchar(25) NULL,
  [BasicPay] money NULL,
  [BasicCharge] money NULL,
  [BasicHours] decimal(18,2) NULL,
  [OT1Pay] money NULL,
  [OT1Charge] money NULL,
  [OT1Hours] decimal(18,2) NULL,
  [OT2Pay] money NULL,
  [OT2Charge] money NULL,
  [OT2Hours] decimal(18,2) NULL,
  [OT3Pay] money NULL,
  [OT3Charge] money NULL,
  [OT3Hours] decimal(18,2) NULL,
  [TimeSheetNo] nvarchar(25) NULL,
  [SiteName] nvarchar(25) NULL,
  [Lastupdate] datetime NULL,
  [DayPremium] money NULL,
  [OperativeName] nvarchar(30) NULL,
  [PayRollNotes] nvarchar(100) NULL,
  [EndDate] datetime NULL,
  [HoursOfWork] nvarchar(30) NULL,
  [PaymentMade] bit NULL,
  [MonHours] nvarchar(50) NULL,
  [TueHours] nvarchar(50) NULL,
  [WedHours] nvarchar(50) NULL,
  [ThuHours] nvarchar(50) NULL,
  [FriHours] nvarchar(50) NULL,
  [SatHours] nvarchar(50) NULL,
  [SunHours] nvarchar(50) NULL,
  [StartDate] datetime NULL
);
CREATE TABLE [Rates] (
  [RateId] nvarchar(30) NOT NULL PRIMARY KEY,
  [RegDate] datetime NULL,
  [Role] nvarchar(100) NULL
);
CREATE TABLE [Availability] (
  [AvailabilityId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Designator] nvarchar(50) NULL,
  [OperativeId] nvarchar(30) NULL,
  [ContractId] nvarchar(30) NULL,
  [StartDate] datetime NULL,
  [EndDate] datetime NULL,
  [AllocatedTo] int NULL
);
CREATE TABLE [Skills] (
  [SkillId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Skill] nvarchar(100) NULL,
  [SkillType] int NULL
);
CREATE TABLE [SkillAliases] (
  [SkillAliasId] nvarchar(30) NOT NULL PRIMARY KEY,
  [SkillId] nvarchar(30) NULL,
  [SkillAlias] nvarchar(100) NULL,
  [CaseSensitive] bit NULL
);
CREATE TABLE [SkillInstances] (
  [SkillInstId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ObjectId] nvarchar(30) NULL,
  [SkillId] nvarchar(30) NULL,
  [HitsCount] int NULL
);
CREATE TABLE [Segments] (
  [SegmentId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Segment] nvarchar(50) NULL,
  [SectorId] nvarchar(30) NULL
);
CREATE TABLE [SgmtInstances] (
  [SgmtInstId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ObjectId] nvarchar(30) NULL,
  [SegmentId] nvarchar(30) NULL
);
CREATE TABLE [Sectors] (
  [SectorId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Sector] nvarchar(100) NULL
);
CREATE TABLE [SectorInstances] (
  [SectorInstId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ObjectId] nvarchar(30) NULL,
  [SectorId] nvarchar(30) NULL
);
CREATE TABLE [HotLists] (
  [HotListId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ObjectId] nvarchar(30) NULL,
  [Type] int NULL,
  [Username] nvarchar(100) NULL,
  [HotListName] nvarchar(100) NULL
);
CREATE TABLE [BranchCompanies] (
  [BranchIndexId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CompanyId] nvarchar(30) NULL,
  [BranchCompanyId] nvarchar(30) NULL,
  [RegDate] datetime NULL
);
CREATE TABLE [Certifications] (
  [CertificationId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContactId] nvarchar(30) NULL,
  [CertificateId] nvarchar(30) NULL,
  [IssueDate] datetime NULL,
  [ExpiryDate] datetime NULL
);
CREATE TABLE [Certificates] (
  [CertificateId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Certificate] nvarchar(100) NULL,
  [Description] nvarchar(250) NULL,
  [Issuer] nvarchar(100) NULL,
  [IssuerReference] nvarchar(100) NULL
);
CREATE TABLE [Status] (
  [StatusId] nvarchar(30) NOT NULL PRIMARY KEY,
  [StatusValue] nvarchar(100) NULL
);
CREATE TABLE [Employments] (
  [EmploymentId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContactId] nvarchar(30) NULL,
  [Company] nvarchar(100) NULL
);
CREATE TABLE [ProfileInstances] (
  [ProfileInstanceId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ProfileId] nvarchar(30) NULL,
  [ContactId] nvarchar(30) NULL,
  [HasItem] bit NULL,
  [NotApplicable] bit NULL,
  [Text] nvarchar(500) NULL
);
CREATE TABLE [Profiles] (
  [ProfileId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ReportHeaderText] nvarchar(100) NULL
);
CREATE TABLE [Searches] (
  [SearchId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Name] nvarchar(100) NULL,
  [SearchTable] nvarchar(50) NULL,
  [SearchFor] nvarchar(50) NULL,
  [SearchString] nvarchar(1000) NULL,
  [IncludePlaced] bit NULL,
  [Access] nvarchar(25) NULL,
  [Originator] nvarchar(100) NULL,
  [Description] nvarchar(250) NULL
);
CREATE TABLE [SearchItems] (
  [SearchItemId] nvarchar(30) NOT NULL PRIMARY KEY,
  [SearchId] nvarchar(30) NULL,
  [Name] nvarchar(100) NULL,
  [SearchType] nvarchar(50) NULL,
  [SearchField] nvarchar(100) NULL,
  [ItemIndex] int NULL,
  [SearchString] nvarchar(1000) NULL,
  [StringValue] nvarchar(250) NULL,
  [Operator] nvarchar(25) NULL,
  [HitsCount] int NULL,
  [IsNumeric] bit NULL,
  [CertificateId] nvarchar(30) NULL,
  [ClosedVacancies] bit NULL
);
CREATE TABLE [GeoPostcodes] (
  [GeoPostcodeId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Postcode] nvarchar(20) NULL,
  [District] nvarchar(100) NULL,
  [XCoord] int NULL,
  [YCoord] int NULL,
  [Latitude] float NULL,
  [Longitude] float NULL
);
CREATE TABLE [GeoPostcodesD] (
  [GeoPostCodeId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Postcode] nvarchar(20) NULL,
  [District] nvarchar(100) NULL,
  [XCoord] int NULL,
  [YCoord] int NULL,
  [Latitude] float NULL,
  [Longitude] float NULL
);
CREATE TABLE [GeoPostcodesUS] (
  [GeoPostcodeId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Postcode] nvarchar(20) NULL,
  [XCoord] int NULL,
  [YCoord] int NULL,
  [Latitude] float NULL,
  [Longitude] float NULL,
  [District] nvarchar(100) NULL
);
CREATE TABLE [Invoices] (
  [InvoiceId] nvarchar(30) NOT NULL PRIMARY KEY,
  [InvoiceType] nvarchar(30) NULL,
  [InvoiceNumber] nvarchar(75) NULL,
  [InvoiceDate] datetime NULL,
  [OriginalNo] nvarchar(75) NULL,
  [OriginalId] nvarchar(75) NULL,
  [OriginatingCountry] nvarchar(100) NULL,
  [OriginatingOffice] nvarchar(100) NULL,
  [RegDate] datetime NULL,
  [Lastupdate] datetime NULL,
  [ReadOnly] bit NULL,
  [Username] nvarchar(100) NULL,
  [UserId] nvarchar(30) NULL,
  [CompanyName] nvarchar(100) NULL,
  [CompanyId] nvarchar(30) NULL,
  [ClientName] nvarchar(100) NULL,
  [ClientId] nvarchar(30) NULL,
  [VacancyId] nvarchar(30) NULL,
  [Position] nvarchar(100) NULL,
  [Sector] nvarchar(100) NULL,
  [Discipline] nvarchar(50) NULL,
  [JobLocation] nvarchar(100) NULL,
  [PlacementId] nvarchar(30) NULL,
  [CandidateName] nvarchar(100) NULL,
  [CandidateId] nvarchar(30) NULL,
  [StartDate] datetime NULL,
  [CandidateSource] nvarchar(100) NULL,
  [WIPStatus] nvarchar(50) NULL,
  [InvoiceNotes] nvarchar(1000) NULL,
  [Currency] nvarchar(20) NULL,
  [CurrencyId] nvarchar(30) NULL,
  [CurrencyRate] decimal(18,4) NULL,
  [VATRate] decimal(18,2) NULL,
  [InvoiceNetTotal] money NULL,
  [VATAmount] money NULL,
  [InvoiceGrossTotal] money NULL,
  [GBPTotalNet] money NULL,
  [GBPTotalGross] money NULL,
  [ForecastPaymentDate] datetime NULL,
  [PaymentDate] datetime NULL,
  [PaymentAmount] money NULL,
  [PaymentNotes] nvarchar(500) NULL,
  [MovementDate] datetime NULL,
  [PaymentMade] bit NULL,
  [ContactTel] nvarchar(50) NULL,
  [ContactEmail] nvarchar(150) NULL,
  [BillingAddress1] nvarchar(100) NULL,
  [BillingAddress2] nvarchar(100) NULL,
  [BillingAddress3] nvarchar(100) NULL,
  [BillingCity] nvarchar(50) NULL,
  [BillingPostcode] nvarchar(25) NULL,
  [CostOfSale] money NULL,
  [BusinessTaxRate] decimal(18,2) NULL,
  [Origination] nvarchar(50) NULL,
  [DebtorOffice] nvarchar(100) NULL,
  [InvoiceStatus] nvarchar(20) NULL
);
CREATE TABLE [InvoiceItems] (
  [InvoiceItemId] nvarchar(30) NOT NULL PRIMARY KEY,
  [InvoiceId] nvarchar(30) NULL
);
CREATE TABLE [Disbursements] (
  [DisbursementId] nvarchar(30) NOT NULL PRIMARY KEY,
  [InvoiceId] nvarchar(30) NULL
);
CREATE TABLE [Offices] (
  [OfficeId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Country] nvarchar(100) NULL,
  [Office] nvarchar(100) NULL,
  [TelNo] nvarchar(50) NULL,
  [Email] nvarchar(200) NULL,
  [ShowEntry] bit NULL,
  [NextInvoiceNo] int NULL,
  [WithholdingTaxRate] decimal(18,2) NULL,
  [ThisOffice] bit NULL
);
CREATE TABLE [Titles] (
  [TitleId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Title] nvarchar(25) NULL
);
CREATE TABLE [Counties] (
  [CountyId] nvarchar(30) NOT NULL PRIMARY KEY,
  [County] nvarchar(50) NULL
);
CREATE TABLE [Countries] (
  [CountryId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Country] nvarchar(100) NULL
);
CREATE TABLE [LogNotes2] (
  [LogNoteId] nvarchar(30) NOT NULL PRIMARY KEY,
  [LogNote] nvarchar(250) NULL
);
CREATE TABLE [JobTitles] (
  [JobTitleId] nvarchar(30) NOT NULL PRIMARY KEY,
  [JobTitle] nvarchar(250) NULL
);
CREATE TABLE [Locations] (
  [LocationId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Location] nvarchar(50) NULL
);
CREATE TABLE [Types] (
  [TypeId] nvarchar(30) NOT NULL PRIMARY KEY,
  [TypeValue] nvarchar(100) NULL
);
CREATE TABLE [Teams] (
  [TeamId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Team] nvarchar(100) NULL,
  [TeamCode] nvarchar(25) NULL
);
CREATE TABLE [Disciplines] (
  [DisciplineId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Discipline] nvarchar(100) NULL
);
CREATE TABLE [SubLocations] (
  [SubLocationId] nvarchar(30) NOT NULL PRIMARY KEY,
  [SubLocation] nvarchar(50) NULL
);
CREATE TABLE [SMSTexts] (
  [SMSTextId] nvarchar(30) NOT NULL PRIMARY KEY,
  [SMSText] nvarchar(500) NULL
);
CREATE TABLE [TimeRegister] (
  [RegisterId] nvarchar(30) NOT NULL PRIMARY KEY,
  [OperativeId] nvarchar(30) NULL,
  [ContractId] nvarchar(30) NULL,
  [StartTime] datetime NULL,
  [EndTime] datetime NULL,
  [UnitsWorked] decimal(18,2) NULL,
  [PayRate] money NULL,
  [ChargeRate] money NULL,
  [AllocateTimeTo] int NULL,
  [RateId] nvarchar(30) NULL
);
CREATE TABLE [RateInstances] (
  [RateInstanceId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ContractId] nvarchar(30) NULL,
  [RateId] nvarchar(30) NULL,
  [OperativeId] nvarchar(30) NULL,
  [ExpiryDate] datetime NULL,
  [StartDate] datetime NULL,
  [ChargeRate] money NULL,
  [PayRate] money NULL,
  [Shift] nvarchar(50) NULL
);
CREATE TABLE [Shifts] (
  [ShiftId] nvarchar(30) NOT NULL PRIMARY KEY,
  [Shift] nvarchar(50) NULL
);
CREATE TABLE [StaffDays] (
  [StaffDayId] nvarchar(30) NOT NULL PRIMARY KEY
);
CREATE TABLE [BookedFees] (
  [BookedFeeId] nvarchar(30) NOT NULL PRIMARY KEY
);
CREATE TABLE [PendingContracts] (
  [PendingId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CompanyId] nvarchar(30) NULL,
  [ContactId] nvarchar(30) NULL,
  [Position] nvarchar(250) NULL,
  [StartDate] datetime NULL,
  [EndDate] datetime NULL,
  [PositionsCount] int NULL,
  [Notes] nvarchar(1000) NULL,
  [CompanyName] nvarchar(100) NULL,
  [Shift] nvarchar(50) NULL,
  [RequestedBy] nvarchar(100) NULL,
  [KeySkill1] nvarchar(50) NULL,
  [KeySkill2] nvarchar(50) NULL,
  [Sitename] nvarchar(50) NULL,
  [ShiftHours] nvarchar(50) NULL,
  [ShiftGroupId] nvarchar(30) NULL,
  [AssignmentId] nvarchar(30) NULL,
  [Mon] bit NULL,
  [Tue] bit NULL,
  [Wed] bit NULL,
  [Thu] bit NULL,
  [Fri] bit NULL,
  [Sat] bit NULL,
  [Sun] bit NULL,
  [Postcode] nvarchar(25) NULL,
  [Approver] nvarchar(100) NULL,
  [ApproverId] nvarchar(30) NULL,
  [FinanceManager] nvarchar(100) NULL,
  [FinanceManagerId] nvarchar(30) NULL
);
CREATE TABLE [Placements] (
  [PlacementId] nvarchar(30) NOT NULL PRIMARY KEY,
  [CandFirstName] nvarchar(50) NULL,
  [CandLastName] nvarchar(100) NULL,
  [DisplayName] nvarchar(100) NULL,
  [ContactId] nvarchar(30) NULL,
  [ClientName] nvarchar(100) NULL,
  [ClientId] nvarchar(30) NULL,
  [Username] nvarchar(100) NULL,
  [VacancyId] nvarchar(30) NULL,
  [Position] nvarchar(250) NULL,
  [Company] nvarchar(100) NULL,
  [WorkAddress1] nvarchar(100) NULL,
  [WorkAddress2] nvarchar(100) NULL,
  [WorkAddress3] nvarchar(100) NULL,
  [City] nvarchar(50) NULL,
  [Postcode] nvarchar(25) NULL,
  [WorkTel] nvarchar(25) NULL,
  [StartDate] datetime NULL,
  [Fee] nvarchar(30) NULL,
  [Salary] nvarchar(30) NULL,
  [Benefits] nvarchar(100) NULL,
  [PurchaseOrder] nvarchar(30) NULL,
  [InvoiceDate] datetime NULL,
  [InvoiceAmount] nvarchar(30) NULL,
  [RebatePeriod] nvarchar(25) NULL,
  [JobType] nvarchar(25) NULL,
  [Notes] nvarchar(1000) NULL,
  [DatePlaced] datetime NULL,
  [PaymentTerms] int NULL,
  [Currency1] nvarchar(30) NULL,
  [Currency2] nvarchar(30) NULL,
  [Lastupdate] datetime NULL,
  [Invoiced] bit NULL,
  [RegDate] datetime NULL,
  [Sector] nvarchar(100) NULL,
  [OfferAgreedDate] datetime NULL,
  [ContractSignedDate] datetime NULL,
  [ResignationDate] datetime NULL,
  [LeavingDate] datetime NULL,
  [GuaranteeEndDate] datetime NULL,
  [SurveySendDate] datetime NULL,
  [ReviewDate] datetime NULL,
  [Location] nvarchar(50) NULL,
  [Discipline] nvarchar(100) NULL,
  [CandidateProvider] nvarchar(100) NULL,
  [PercentFeeShare1] int NULL,
  [PercentFeeShare2] int NULL,
  [MeetCandidateDate] datetime NULL,
  [FormerCompany] nvarchar(100) NULL,
  [PaymentTermsNotes] nvarchar(200) NULL,
  [EmploymentTerminated] bit NULL,
  [BillableSalary] decimal(18,2) NULL,
  [InvoiceTotal] decimal(18,2) NULL,
  [CandidateSource] nvarchar(100) NULL,
  [NotesId] nvarchar(30) NULL,
  [BillingContact] nvarchar(30) NULL,
  [Restricted] bit NULL
);
CREATE TABLE [Collections] (
  [ListItemId] nvarchar(30) NOT NULL PRIMARY KEY,
  [ObjectId] nvarchar(30) NULL,
  [Username] nvarchar(100) NULL,
  [ItemType] int NULL,
  [AccessModifier] nvarchar(25) NULL,
  [ListName] nvarchar(100) NULL,
  [ListId] nvarchar(30) NULL,
  [RegDate] datetime NULL
);
