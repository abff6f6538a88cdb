Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ContactsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ContactId As String, ByVal Descriptor As Global.System.Nullable(Of Integer), ByVal LastUpdate As Global.System.Nullable(Of Date), ByVal UserName As String, ByVal UserId As String, ByVal FirstName As String, ByVal LastName As String, ByVal DisplayName As String, ByVal Type As String, ByVal Title As String, ByVal JobTitle As String, ByVal Company As String, ByVal CompanyId As String, ByVal Department As String, ByVal Sector As String, ByVal RegDate As Global.System.Nullable(Of Date), ByVal Email As String, ByVal EMail2 As String, ByVal AgreedToEmail As Global.System.Nullable(Of Boolean), ByVal AgreedTerms As Global.System.Nullable(Of Boolean), ByVal DirectTel As String, ByVal WorkTel As String, ByVal MobileTel As String, ByVal HomeTel As String, ByVal Fax As String, ByVal WebSite As String, ByVal Address1 As String, ByVal Address2 As String, ByVal Address3 As String, ByVal City As String, ByVal County As String, ByVal Country As String, ByVal Comments As String, ByVal ContactStatus As String, ByVal ContactSource As String, ByVal KeySkill As String, ByVal Source As String, ByVal Check1 As Global.System.Nullable(Of Boolean), ByVal Check2 As Global.System.Nullable(Of Boolean), ByVal Location As String, ByVal PrimarySkills As String, ByVal HotList As String, ByVal AltContact As String, ByVal AltContactId As String, ByVal MoreOnFIle As Global.System.Nullable(Of Boolean), ByVal GridEast As Global.System.Nullable(Of Integer), ByVal GridNorth As Global.System.Nullable(Of Integer), ByVal Longitude As Global.System.Nullable(Of Double), ByVal Latitude As Global.System.Nullable(Of Double), ByVal PostCode As String, ByVal LastReviewDate As Global.System.Nullable(Of Date), ByVal DateEmailed As Global.System.Nullable(Of Date), ByVal Segment As String, ByVal CandidateRef As Global.System.Nullable(Of Integer), ByVal ImportKey As String, ByVal LastMailShot As Global.System.Nullable(Of Date), ByVal HasSkills As Global.System.Nullable(Of Boolean), ByVal Distance As Global.System.Nullable(Of Integer), ByVal Newsletter As Global.System.Nullable(Of Boolean), ByVal HasCertifications As Global.System.Nullable(Of Boolean), ByVal ChartParent As String, ByVal LastUser As String, ByVal Discipline As String, ByVal JobCategory As String, ByVal Restricted As Global.System.Nullable(Of Boolean), ByVal CompanyStartDate As Global.System.Nullable(Of Date), ByVal StartYear As Global.System.Nullable(Of Integer), ByVal IsMaleGender As Global.System.Nullable(Of Boolean), ByVal IsHomeAddress As Global.System.Nullable(Of Boolean), ByVal StarRating As Global.System.Nullable(Of Integer), ByVal AlsoKnownAs As String, ByVal CallStatus As String, ByVal DateLastCalled As Global.System.Nullable(Of Date), ByVal VoIPReference As String, ByVal Email3 As String, ByVal SubLocation As String, ByVal HomeCity As String, ByVal ExperienceInYears As Global.System.Nullable(Of Decimal), ByVal DateExperienceSet As Global.System.Nullable(Of Date), ByVal HitCount As Global.System.Nullable(Of Integer), ByVal Score As Global.System.Nullable(Of Integer), ByVal DateStarsSet As Global.System.Nullable(Of Date), ByVal SkillsHitCount As Global.System.Nullable(Of Integer), ByVal AccessList As String, ByVal InClientEmployment As Global.System.Nullable(Of Boolean), ByVal TimeZoneName As String, ByVal DateCVAdded As Global.System.Nullable(Of Date), ByVal CurrentSalary As Global.System.Nullable(Of Integer), ByVal TelTemplate As String, ByVal MobileTelTemplate As String, ByVal HomeTelTemplate As String, ByVal RelocationStatus As String, ByVal Embargoed As Global.System.Nullable(Of Boolean), ByVal Export As Global.System.Nullable(Of Boolean), ByVal LinkedInConnected As Global.System.Nullable(Of Boolean), ByVal CanText As Global.System.Nullable(Of Boolean), ByVal GDPRStatus As String, ByVal DateStatusChanged As Global.System.Nullable(Of Date), ByVal Username2 As String, ByVal Gender As String) As Integer
            If (ContactId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ContactId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ContactId,String)
            End If
            If (Descriptor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Descriptor.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (UserName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(UserName,String)
            End If
            If (UserId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(UserId,String)
            End If
            If (FirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(FirstName,String)
            End If
            If (LastName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(LastName,String)
            End If
            If (DisplayName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(DisplayName,String)
            End If
            If (Type Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Type,String)
            End If
            If (Title Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Title,String)
            End If
            If (JobTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(JobTitle,String)
            End If
            If (Company Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Company,String)
            End If
            If (CompanyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(CompanyId,String)
            End If
            If (Department Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Department,String)
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Sector,String)
            End If
            If (RegDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(RegDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Email,String)
            End If
            If (EMail2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(EMail2,String)
            End If
            If (AgreedToEmail.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(AgreedToEmail.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (AgreedTerms.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(AgreedTerms.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (DirectTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(DirectTel,String)
            End If
            If (WorkTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(WorkTel,String)
            End If
            If (MobileTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(MobileTel,String)
            End If
            If (HomeTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(HomeTel,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Fax,String)
            End If
            If (WebSite Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(WebSite,String)
            End If
            If (Address1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Address1,String)
            End If
            If (Address2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Address2,String)
            End If
            If (Address3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Address3,String)
            End If
            If (City Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(City,String)
            End If
            If (County Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(County,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Country,String)
            End If
            If (Comments Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Comments,String)
            End If
            If (ContactStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ContactStatus,String)
            End If
            If (ContactSource Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ContactSource,String)
            End If
            If (KeySkill Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(KeySkill,String)
            End If
            If (Source Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Source,String)
            End If
            If (Check1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Check1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Check2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Check2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Location,String)
            End If
            If (PrimarySkills Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PrimarySkills,String)
            End If
            If (HotList Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(HotList,String)
            End If
            If (AltContact Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(AltContact,String)
            End If
            If (AltContactId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(AltContactId,String)
            End If
            If (MoreOnFIle.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(MoreOnFIle.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (GridEast.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(GridEast.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (GridNorth.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(GridNorth.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Longitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Longitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Latitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Latitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (PostCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(PostCode,String)
            End If
            If (LastReviewDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(LastReviewDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (DateEmailed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(DateEmailed.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Segment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Segment,String)
            End If
            If (CandidateRef.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CandidateRef.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ImportKey Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ImportKey,String)
            End If
            If (LastMailShot.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(LastMailShot.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (HasSkills.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(HasSkills.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Distance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Distance.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Newsletter.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Newsletter.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (HasCertifications.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(HasCertifications.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ChartParent Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ChartParent,String)
            End If
            If (LastUser Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(LastUser,String)
            End If
            If (Discipline Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Discipline,String)
            End If
            If (JobCategory Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(JobCategory,String)
            End If
            If (Restricted.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Restricted.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (CompanyStartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(CompanyStartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (StartYear.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(StartYear.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (IsMaleGender.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(IsMaleGender.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (IsHomeAddress.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(IsHomeAddress.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (StarRating.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(StarRating.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (AlsoKnownAs Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(AlsoKnownAs,String)
            End If
            If (CallStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(CallStatus,String)
            End If
            If (DateLastCalled.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(DateLastCalled.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (VoIPReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(VoIPReference,String)
            End If
            If (Email3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(Email3,String)
            End If
            If (SubLocation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(SubLocation,String)
            End If
            If (HomeCity Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(HomeCity,String)
            End If
            If (ExperienceInYears.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(ExperienceInYears.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (DateExperienceSet.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(DateExperienceSet.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (HitCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(HitCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Score.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(Score.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (DateStarsSet.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(DateStarsSet.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (SkillsHitCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(SkillsHitCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (AccessList Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(AccessList,String)
            End If
            If (InClientEmployment.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(InClientEmployment.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (TimeZoneName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(TimeZoneName,String)
            End If
            If (DateCVAdded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(DateCVAdded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (CurrentSalary.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(CurrentSalary.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (TelTemplate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(TelTemplate,String)
            End If
            If (MobileTelTemplate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(MobileTelTemplate,String)
            End If
            If (HomeTelTemplate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(HomeTelTemplate,String)
            End If
            If (RelocationStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(RelocationStatus,String)
            End If
            If (Embargoed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Embargoed.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Export.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Export.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (LinkedInConnected.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(LinkedInConnected.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (CanText.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(CanText.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (GDPRStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(GDPRStatus,String)
            End If
            If (DateStatusChanged.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(DateStatusChanged.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Username2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Username2,String)
            End If
            If (Gender Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Gender,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
