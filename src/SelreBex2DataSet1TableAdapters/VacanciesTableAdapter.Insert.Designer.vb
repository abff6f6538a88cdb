Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class VacanciesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal JobNumber As String,  _
                    ByVal ContactId As String,  _
                    ByVal Status As Global.System.Nullable(Of Integer),  _
                    ByVal UserName As String,  _
                    ByVal DisplayName As String,  _
                    ByVal JobStatus As String,  _
                    ByVal JobTitle As String,  _
                    ByVal Sector As String,  _
                    ByVal Company As String,  _
                    ByVal Location As String,  _
                    ByVal RegDate As Date,  _
                    ByVal VacancyType As String,  _
                    ByVal VacancyDetails As String,  _
                    ByVal KeySkills As String,  _
                    ByVal PermanentJob As String,  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal PermTemp As Global.System.Nullable(Of Boolean),  _
                    ByVal FullPart As Global.System.Nullable(Of Boolean),  _
                    ByVal VacanciesCount As String,  _
                    ByVal Salary As Global.System.Nullable(Of Integer),  _
                    ByVal Salary1 As Global.System.Nullable(Of Integer),  _
                    ByVal Benefits As String,  _
                    ByVal StartDate As Global.System.Nullable(Of Date),  _
                    ByVal EndDate As Global.System.Nullable(Of Date),  _
                    ByVal FullTimeJob As String,  _
                    ByVal Fee As String,  _
                    ByVal JCRef As String,  _
                    ByVal JCManager As String,  _
                    ByVal JCTel As String,  _
                    ByVal VacancyId As Global.System.Nullable(Of Integer),  _
                    ByVal ReportTo As String,  _
                    ByVal Site As String,  _
                    ByVal HoursofWork As String,  _
                    ByVal Department As String,  _
                    ByVal MoreOnFile As Global.System.Nullable(Of Boolean),  _
                    ByVal GridEast As Global.System.Nullable(Of Integer),  _
                    ByVal GridNorth As Global.System.Nullable(Of Integer),  _
                    ByVal Longitude As Global.System.Nullable(Of Double),  _
                    ByVal Latitude As Global.System.Nullable(Of Double),  _
                    ByVal Segment As String,  _
                    ByVal TargetCVs As Global.System.Nullable(Of Integer),  _
                    ByVal Postcode As String,  _
                    ByVal PaymentTerms As Global.System.Nullable(Of Integer),  _
                    ByVal RebatePeriod As String,  _
                    ByVal UserId As String,  _
                    ByVal HasSkills As Global.System.Nullable(Of Boolean),  _
                    ByVal Distance As Global.System.Nullable(Of Integer),  _
                    ByVal UserReference As String,  _
                    ByVal Currency1 As String,  _
                    ByVal Currency2 As String,  _
                    ByVal CompanyId As String,  _
                    ByVal ShowOnWebsite As Global.System.Nullable(Of Boolean),  _
                    ByVal WebCategory As String,  _
                    ByVal LastUser As String,  _
                    ByVal Discipline As String,  _
                    ByVal VacancySource As String,  _
                    ByVal SubLocation As String,  _
                    ByVal ContactEmailAddress As String,  _
                    ByVal ContactName As String,  _
                    ByVal JobIdOnWeb As String,  _
                    ByVal SkillsHitCount As Global.System.Nullable(Of Integer),  _
                    ByVal AccessList As String,  _
                    ByVal JobURL As String,  _
                    ByVal SignedOff As Global.System.Nullable(Of Boolean),  _
                    ByVal ProgressStageNo As Global.System.Nullable(Of Integer),  _
                    ByVal PotentialFee As Global.System.Nullable(Of Decimal),  _
                    ByVal MarginPerDay As Global.System.Nullable(Of Decimal),  _
                    ByVal DurationInWeeks As Global.System.Nullable(Of Integer),  _
                    ByVal DaysPerWeek As Global.System.Nullable(Of Integer),  _
                    ByVal ProgressStage As String,  _
                    ByVal Confidential As Global.System.Nullable(Of Boolean),  _
                    ByVal Username2 As String,  _
                    ByVal Username3 As String,  _
                    ByVal DateClosed As Global.System.Nullable(Of Date),  _
                    ByVal PositionRU As String) As Integer
            If (JobNumber Is Nothing) Then
                Throw New Global.System.ArgumentNullException("JobNumber")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(JobNumber,String)
            End If
            If (ContactId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ContactId,String)
            End If
            If (Status.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Status.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (UserName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(UserName,String)
            End If
            If (DisplayName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DisplayName,String)
            End If
            If (JobStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(JobStatus,String)
            End If
            If (JobTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(JobTitle,String)
            End If
            If (Sector Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Sector,String)
            End If
            If (Company Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Company,String)
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Location,String)
            End If
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(RegDate,Date)
            If (VacancyType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(VacancyType,String)
            End If
            If (VacancyDetails Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(VacancyDetails,String)
            End If
            If (KeySkills Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(KeySkills,String)
            End If
            If (PermanentJob Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(PermanentJob,String)
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (PermTemp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(PermTemp.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (FullPart.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(FullPart.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (VacanciesCount Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(VacanciesCount,String)
            End If
            If (Salary.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Salary.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Salary1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Salary1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Benefits Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Benefits,String)
            End If
            If (StartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (FullTimeJob Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(FullTimeJob,String)
            End If
            If (Fee Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Fee,String)
            End If
            If (JCRef Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(JCRef,String)
            End If
            If (JCManager Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(JCManager,String)
            End If
            If (JCTel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(JCTel,String)
            End If
            If (VacancyId.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(VacancyId.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ReportTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ReportTo,String)
            End If
            If (Site Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Site,String)
            End If
            If (HoursofWork Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(HoursofWork,String)
            End If
            If (Department Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Department,String)
            End If
            If (MoreOnFile.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(MoreOnFile.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (GridEast.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(GridEast.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (GridNorth.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(GridNorth.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Longitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Longitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Latitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Latitude.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Segment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Segment,String)
            End If
            If (TargetCVs.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(TargetCVs.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Postcode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Postcode,String)
            End If
            If (PaymentTerms.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(PaymentTerms.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (RebatePeriod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(RebatePeriod,String)
            End If
            If (UserId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(UserId,String)
            End If
            If (HasSkills.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(HasSkills.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Distance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Distance.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (UserReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(UserReference,String)
            End If
            If (Currency1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Currency1,String)
            End If
            If (Currency2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Currency2,String)
            End If
            If (CompanyId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(CompanyId,String)
            End If
            If (ShowOnWebsite.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ShowOnWebsite.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (WebCategory Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(WebCategory,String)
            End If
            If (LastUser Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(LastUser,String)
            End If
            If (Discipline Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Discipline,String)
            End If
            If (VacancySource Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(VacancySource,String)
            End If
            If (SubLocation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(SubLocation,String)
            End If
            If (ContactEmailAddress Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ContactEmailAddress,String)
            End If
            If (ContactName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ContactName,String)
            End If
            If (JobIdOnWeb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(JobIdOnWeb,String)
            End If
            If (SkillsHitCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(SkillsHitCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (AccessList Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(AccessList,String)
            End If
            If (JobURL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(JobURL,String)
            End If
            If (SignedOff.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(SignedOff.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ProgressStageNo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ProgressStageNo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (PotentialFee.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(PotentialFee.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (MarginPerDay.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(MarginPerDay.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (DurationInWeeks.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(DurationInWeeks.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (DaysPerWeek.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(DaysPerWeek.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (ProgressStage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(ProgressStage,String)
            End If
            If (Confidential.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Confidential.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Username2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Username2,String)
            End If
            If (Username3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Username3,String)
            End If
            If (DateClosed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(DateClosed.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (PositionRU Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(PositionRU,String)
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
