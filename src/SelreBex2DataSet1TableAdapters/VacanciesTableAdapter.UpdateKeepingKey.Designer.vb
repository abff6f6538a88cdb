Option Strict Off
Option Explicit On

Namespace SelreBex2DataSet1TableAdapters
    
    Partial Public Class VacanciesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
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
                    ByVal PositionRU As String,  _
                    ByVal Original_JobNumber As String,  _
                    ByVal Original_ContactId As String,  _
                    ByVal Original_Status As Global.System.Nullable(Of Integer),  _
                    ByVal Original_UserName As String,  _
                    ByVal Original_DisplayName As String,  _
                    ByVal Original_JobStatus As String,  _
                    ByVal Original_JobTitle As String,  _
                    ByVal Original_Sector As String,  _
                    ByVal Original_Company As String,  _
                    ByVal Original_Location As String,  _
                    ByVal Original_RegDate As Date,  _
                    ByVal Original_VacancyType As String,  _
                    ByVal Original_KeySkills As String,  _
                    ByVal Original_PermanentJob As String,  _
                    ByVal Original_LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal Original_PermTemp As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_FullPart As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_VacanciesCount As String,  _
                    ByVal Original_Salary As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Salary1 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Benefits As String,  _
                    ByVal Original_StartDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_EndDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_FullTimeJob As String,  _
                    ByVal Original_Fee As String,  _
                    ByVal Original_JCRef As String,  _
                    ByVal Original_JCManager As String,  _
                    ByVal Original_JCTel As String,  _
                    ByVal Original_VacancyId As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ReportTo As String,  _
                    ByVal Original_Site As String,  _
                    ByVal Original_HoursofWork As String,  _
                    ByVal Original_Department As String,  _
                    ByVal Original_MoreOnFile As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_GridEast As Global.System.Nullable(Of Integer),  _
                    ByVal Original_GridNorth As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Longitude As Global.System.Nullable(Of Double),  _
                    ByVal Original_Latitude As Global.System.Nullable(Of Double),  _
                    ByVal Original_Segment As String,  _
                    ByVal Original_TargetCVs As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Postcode As String,  _
                    ByVal Original_PaymentTerms As Global.System.Nullable(Of Integer),  _
                    ByVal Original_RebatePeriod As String,  _
                    ByVal Original_UserId As String,  _
                    ByVal Original_HasSkills As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Distance As Global.System.Nullable(Of Integer),  _
                    ByVal Original_UserReference As String,  _
                    ByVal Original_Currency1 As String,  _
                    ByVal Original_Currency2 As String,  _
                    ByVal Original_CompanyId As String,  _
                    ByVal Original_ShowOnWebsite As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_WebCategory As String,  _
                    ByVal Original_LastUser As String,  _
                    ByVal Original_Discipline As String,  _
                    ByVal Original_VacancySource As String,  _
                    ByVal Original_SubLocation As String,  _
                    ByVal Original_ContactEmailAddress As String,  _
                    ByVal Original_ContactName As String,  _
                    ByVal Original_JobIdOnWeb As String,  _
                    ByVal Original_SkillsHitCount As Global.System.Nullable(Of Integer),  _
                    ByVal Original_AccessList As String,  _
                    ByVal Original_JobURL As String,  _
                    ByVal Original_SignedOff As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ProgressStageNo As Global.System.Nullable(Of Integer),  _
                    ByVal Original_PotentialFee As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_MarginPerDay As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_DurationInWeeks As Global.System.Nullable(Of Integer),  _
                    ByVal Original_DaysPerWeek As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ProgressStage As String,  _
                    ByVal Original_Confidential As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Username2 As String,  _
                    ByVal Original_Username3 As String,  _
                    ByVal Original_DateClosed As Global.System.Nullable(Of Date),  _
                    ByVal Original_PositionRU As String) As Integer
            Return Me.Update(Original_JobNumber, ContactId, Status, UserName, DisplayName, JobStatus, JobTitle, Sector, Company, Location, RegDate, VacancyType, VacancyDetails, KeySkills, PermanentJob, LastUpdate, PermTemp, FullPart, VacanciesCount, Salary, Salary1, Benefits, StartDate, EndDate, FullTimeJob, Fee, JCRef, JCManager, JCTel, VacancyId, ReportTo, Site, HoursofWork, Department, MoreOnFile, GridEast, GridNorth, Longitude, Latitude, Segment, TargetCVs, Postcode, PaymentTerms, RebatePeriod, UserId, HasSkills, Distance, UserReference, Currency1, Currency2, CompanyId, ShowOnWebsite, WebCategory, LastUser, Discipline, VacancySource, SubLocation, ContactEmailAddress, ContactName, JobIdOnWeb, SkillsHitCount, AccessList, JobURL, SignedOff, ProgressStageNo, PotentialFee, MarginPerDay, DurationInWeeks, DaysPerWeek, ProgressStage, Confidential, Username2, Username3, DateClosed, PositionRU, Original_JobNumber, Original_ContactId, Original_Status, Original_UserName, Original_DisplayName, Original_JobStatus, Original_JobTitle, Original_Sector, Original_Company, Original_Location, Original_RegDate, Original_VacancyType, Original_KeySkills, Original_PermanentJob, Original_LastUpdate, Original_PermTemp, Original_FullPart, Original_VacanciesCount, Original_Salary, Original_Salary1, Original_Benefits, Original_StartDate, Original_EndDate, Original_FullTimeJob, Original_Fee, Original_JCRef, Original_JCManager, Original_JCTel, Original_VacancyId, Original_ReportTo, Original_Site, Original_HoursofWork, Original_Department, Original_MoreOnFile, Original_GridEast, Original_GridNorth, Original_Longitude, Original_Latitude, Original_Segment, Original_TargetCVs, Original_Postcode, Original_PaymentTerms, Original_RebatePeriod, Original_UserId, Original_HasSkills, Original_Distance, Original_UserReference, Original_Currency1, Original_Currency2, Original_CompanyId, Original_ShowOnWebsite, Original_WebCategory, Original_LastUser, Original_Discipline, Original_VacancySource, Original_SubLocation, Original_ContactEmailAddress, Original_ContactName, Original_JobIdOnWeb, Original_SkillsHitCount, Original_AccessList, Original_JobURL, Original_SignedOff, Original_ProgressStageNo, Original_PotentialFee, Original_MarginPerDay, Original_DurationInWeeks, Original_DaysPerWeek, Original_ProgressStage, Original_Confidential, Original_Username2, Original_Username3, Original_DateClosed, Original_PositionRU)
        End Function
        
    End Class
    
End Namespace
