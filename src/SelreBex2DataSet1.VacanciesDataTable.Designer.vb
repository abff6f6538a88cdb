Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VacanciesDataTable
        Inherits Global.System.Data.TypedTableBase(Of VacanciesRow)
        
        Private columnJobNumber As Global.System.Data.DataColumn
        
        Private columnContactId As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnDisplayName As Global.System.Data.DataColumn
        
        Private columnJobStatus As Global.System.Data.DataColumn
        
        Private columnJobTitle As Global.System.Data.DataColumn
        
        Private columnSector As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnRegDate As Global.System.Data.DataColumn
        
        Private columnVacancyType As Global.System.Data.DataColumn
        
        Private columnVacancyDetails As Global.System.Data.DataColumn
        
        Private columnKeySkills As Global.System.Data.DataColumn
        
        Private columnPermanentJob As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnPermTemp As Global.System.Data.DataColumn
        
        Private columnFullPart As Global.System.Data.DataColumn
        
        Private columnVacanciesCount As Global.System.Data.DataColumn
        
        Private columnSalary As Global.System.Data.DataColumn
        
        Private columnSalary1 As Global.System.Data.DataColumn
        
        Private columnBenefits As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnFullTimeJob As Global.System.Data.DataColumn
        
        Private columnFee As Global.System.Data.DataColumn
        
        Private columnJCRef As Global.System.Data.DataColumn
        
        Private columnJCManager As Global.System.Data.DataColumn
        
        Private columnJCTel As Global.System.Data.DataColumn
        
        Private columnVacancyId As Global.System.Data.DataColumn
        
        Private columnReportTo As Global.System.Data.DataColumn
        
        Private columnSite As Global.System.Data.DataColumn
        
        Private columnHoursofWork As Global.System.Data.DataColumn
        
        Private columnDepartment As Global.System.Data.DataColumn
        
        Private columnMoreOnFile As Global.System.Data.DataColumn
        
        Private columnGridEast As Global.System.Data.DataColumn
        
        Private columnGridNorth As Global.System.Data.DataColumn
        
        Private columnLongitude As Global.System.Data.DataColumn
        
        Private columnLatitude As Global.System.Data.DataColumn
        
        Private columnSegment As Global.System.Data.DataColumn
        
        Private columnTargetCVs As Global.System.Data.DataColumn
        
        Private columnPostcode As Global.System.Data.DataColumn
        
        Private columnPaymentTerms As Global.System.Data.DataColumn
        
        Private columnRebatePeriod As Global.System.Data.DataColumn
        
        Private columnUserId As Global.System.Data.DataColumn
        
        Private columnHasSkills As Global.System.Data.DataColumn
        
        Private columnDistance As Global.System.Data.DataColumn
        
        Private columnUserReference As Global.System.Data.DataColumn
        
        Private columnCurrency1 As Global.System.Data.DataColumn
        
        Private columnCurrency2 As Global.System.Data.DataColumn
        
        Private columnCompanyId As Global.System.Data.DataColumn
        
        Private columnShowOnWebsite As Global.System.Data.DataColumn
        
        Private columnWebCategory As Global.System.Data.DataColumn
        
        Private columnLastUser As Global.System.Data.DataColumn
        
        Private columnDiscipline As Global.System.Data.DataColumn
        
        Private columnVacancySource As Global.System.Data.DataColumn
        
        Private columnSubLocation As Global.System.Data.DataColumn
        
        Private columnContactEmailAddress As Global.System.Data.DataColumn
        
        Private columnContactName As Global.System.Data.DataColumn
        
        Private columnJobIdOnWeb As Global.System.Data.DataColumn
        
        Private columnSkillsHitCount As Global.System.Data.DataColumn
        
        Private columnAccessList As Global.System.Data.DataColumn
        
        Private columnJobURL As Global.System.Data.DataColumn
        
        Private columnSignedOff As Global.System.Data.DataColumn
        
        Private columnProgressStageNo As Global.System.Data.DataColumn
        
        Private columnPotentialFee As Global.System.Data.DataColumn
        
        Private columnMarginPerDay As Global.System.Data.DataColumn
        
        Private columnDurationInWeeks As Global.System.Data.DataColumn
        
        Private columnDaysPerWeek As Global.System.Data.DataColumn
        
        Private columnProgressStage As Global.System.Data.DataColumn
        
        Private columnConfidential As Global.System.Data.DataColumn
        
        Private columnUsername2 As Global.System.Data.DataColumn
        
        Private columnUsername3 As Global.System.Data.DataColumn
        
        Private columnDateClosed As Global.System.Data.DataColumn
        
        Private columnPositionRU As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PositionRUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionRU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VacanciesRow
            Get
                Return CType(Me.Rows(index),VacanciesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event VacanciesRowChanging As VacanciesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event VacanciesRowChanged As VacanciesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event VacanciesRowDeleting As VacanciesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event VacanciesRowDeleted As VacanciesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddVacanciesRow(ByVal row As VacanciesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddVacanciesRow( _
                    ByVal JobNumber As String,  _
                    ByVal ContactId As String,  _
                    ByVal Status As Integer,  _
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
                    ByVal LastUpdate As Date,  _
                    ByVal PermTemp As Boolean,  _
                    ByVal FullPart As Boolean,  _
                    ByVal VacanciesCount As String,  _
                    ByVal Salary As Integer,  _
                    ByVal Salary1 As Integer,  _
                    ByVal Benefits As String,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal FullTimeJob As String,  _
                    ByVal Fee As String,  _
                    ByVal JCRef As String,  _
                    ByVal JCManager As String,  _
                    ByVal JCTel As String,  _
                    ByVal VacancyId As Integer,  _
                    ByVal ReportTo As String,  _
                    ByVal Site As String,  _
                    ByVal HoursofWork As String,  _
                    ByVal Department As String,  _
                    ByVal MoreOnFile As Boolean,  _
                    ByVal GridEast As Integer,  _
                    ByVal GridNorth As Integer,  _
                    ByVal Longitude As Double,  _
                    ByVal Latitude As Double,  _
                    ByVal Segment As String,  _
                    ByVal TargetCVs As Integer,  _
                    ByVal Postcode As String,  _
                    ByVal PaymentTerms As Integer,  _
                    ByVal RebatePeriod As String,  _
                    ByVal UserId As String,  _
                    ByVal HasSkills As Boolean,  _
                    ByVal Distance As Integer,  _
                    ByVal UserReference As String,  _
                    ByVal Currency1 As String,  _
                    ByVal Currency2 As String,  _
                    ByVal CompanyId As String,  _
                    ByVal ShowOnWebsite As Boolean,  _
                    ByVal WebCategory As String,  _
                    ByVal LastUser As String,  _
                    ByVal Discipline As String,  _
                    ByVal VacancySource As String,  _
                    ByVal SubLocation As String,  _
                    ByVal ContactEmailAddress As String,  _
                    ByVal ContactName As String,  _
                    ByVal JobIdOnWeb As String,  _
                    ByVal SkillsHitCount As Integer,  _
                    ByVal AccessList As String,  _
                    ByVal JobURL As String,  _
                    ByVal SignedOff As Boolean,  _
                    ByVal ProgressStageNo As Integer,  _
                    ByVal PotentialFee As Decimal,  _
                    ByVal MarginPerDay As Decimal,  _
                    ByVal DurationInWeeks As Integer,  _
                    ByVal DaysPerWeek As Integer,  _
                    ByVal ProgressStage As String,  _
                    ByVal Confidential As Boolean,  _
                    ByVal Username2 As String,  _
                    ByVal Username3 As String,  _
                    ByVal DateClosed As Date,  _
                    ByVal PositionRU As String) As VacanciesRow
            Dim rowVacanciesRow As VacanciesRow = CType(Me.NewRow,VacanciesRow)
            Dim columnValuesArray() As Object = New Object() {JobNumber, ContactId, Status, UserName, DisplayName, JobStatus, JobTitle, Sector, Company, Location, RegDate, VacancyType, VacancyDetails, KeySkills, PermanentJob, LastUpdate, PermTemp, FullPart, VacanciesCount, Salary, Salary1, Benefits, StartDate, EndDate, FullTimeJob, Fee, JCRef, JCManager, JCTel, VacancyId, ReportTo, Site, HoursofWork, Department, MoreOnFile, GridEast, GridNorth, Longitude, Latitude, Segment, TargetCVs, Postcode, PaymentTerms, RebatePeriod, UserId, HasSkills, Distance, UserReference, Currency1, Currency2, CompanyId, ShowOnWebsite, WebCategory, LastUser, Discipline, VacancySource, SubLocation, ContactEmailAddress, ContactName, JobIdOnWeb, SkillsHitCount, AccessList, JobURL, SignedOff, ProgressStageNo, PotentialFee, MarginPerDay, DurationInWeeks, DaysPerWeek, ProgressStage, Confidential, Username2, Username3, DateClosed, PositionRU}
            rowVacanciesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVacanciesRow)
            Return rowVacanciesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByJobNumber(ByVal JobNumber As String) As VacanciesRow
            Return CType(Me.Rows.Find(New Object() {JobNumber}),VacanciesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VacanciesDataTable = CType(MyBase.Clone,VacanciesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VacanciesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJobNumber = MyBase.Columns("JobNumber")
            Me.columnContactId = MyBase.Columns("ContactId")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnDisplayName = MyBase.Columns("DisplayName")
            Me.columnJobStatus = MyBase.Columns("JobStatus")
            Me.columnJobTitle = MyBase.Columns("JobTitle")
            Me.columnSector = MyBase.Columns("Sector")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnRegDate = MyBase.Columns("RegDate")
            Me.columnVacancyType = MyBase.Columns("VacancyType")
            Me.columnVacancyDetails = MyBase.Columns("VacancyDetails")
            Me.columnKeySkills = MyBase.Columns("KeySkills")
            Me.columnPermanentJob = MyBase.Columns("PermanentJob")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnPermTemp = MyBase.Columns("PermTemp")
            Me.columnFullPart = MyBase.Columns("FullPart")
            Me.columnVacanciesCount = MyBase.Columns("VacanciesCount")
            Me.columnSalary = MyBase.Columns("Salary")
            Me.columnSalary1 = MyBase.Columns("Salary1")
            Me.columnBenefits = MyBase.Columns("Benefits")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnFullTimeJob = MyBase.Columns("FullTimeJob")
            Me.columnFee = MyBase.Columns("Fee")
            Me.columnJCRef = MyBase.Columns("JCRef")
            Me.columnJCManager = MyBase.Columns("JCManager")
            Me.columnJCTel = MyBase.Columns("JCTel")
            Me.columnVacancyId = MyBase.Columns("VacancyId")
            Me.columnReportTo = MyBase.Columns("ReportTo")
            Me.columnSite = MyBase.Columns("Site")
            Me.columnHoursofWork = MyBase.Columns("HoursofWork")
            Me.columnDepartment = MyBase.Columns("Department")
            Me.columnMoreOnFile = MyBase.Columns("MoreOnFile")
            Me.columnGridEast = MyBase.Columns("GridEast")
            Me.columnGridNorth = MyBase.Columns("GridNorth")
            Me.columnLongitude = MyBase.Columns("Longitude")
            Me.columnLatitude = MyBase.Columns("Latitude")
            Me.columnSegment = MyBase.Columns("Segment")
            Me.columnTargetCVs = MyBase.Columns("TargetCVs")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnPaymentTerms = MyBase.Columns("PaymentTerms")
            Me.columnRebatePeriod = MyBase.Columns("RebatePeriod")
            Me.columnUserId = MyBase.Columns("UserId")
            Me.columnHasSkills = MyBase.Columns("HasSkills")
            Me.columnDistance = MyBase.Columns("Distance")
            Me.columnUserReference = MyBase.Columns("UserReference")
            Me.columnCurrency1 = MyBase.Columns("Currency1")
            Me.columnCurrency2 = MyBase.Columns("Currency2")
            Me.columnCompanyId = MyBase.Columns("CompanyId")
            Me.columnShowOnWebsite = MyBase.Columns("ShowOnWebsite")
            Me.columnWebCategory = MyBase.Columns("WebCategory")
            Me.columnLastUser = MyBase.Columns("LastUser")
            Me.columnDiscipline = MyBase.Columns("Discipline")
            Me.columnVacancySource = MyBase.Columns("VacancySource")
            Me.columnSubLocation = MyBase.Columns("SubLocation")
            Me.columnContactEmailAddress = MyBase.Columns("ContactEmailAddress")
            Me.columnContactName = MyBase.Columns("ContactName")
            Me.columnJobIdOnWeb = MyBase.Columns("JobIdOnWeb")
            Me.columnSkillsHitCount = MyBase.Columns("SkillsHitCount")
            Me.columnAccessList = MyBase.Columns("AccessList")
            Me.columnJobURL = MyBase.Columns("JobURL")
            Me.columnSignedOff = MyBase.Columns("SignedOff")
            Me.columnProgressStageNo = MyBase.Columns("ProgressStageNo")
            Me.columnPotentialFee = MyBase.Columns("PotentialFee")
            Me.columnMarginPerDay = MyBase.Columns("MarginPerDay")
            Me.columnDurationInWeeks = MyBase.Columns("DurationInWeeks")
            Me.columnDaysPerWeek = MyBase.Columns("DaysPerWeek")
            Me.columnProgressStage = MyBase.Columns("ProgressStage")
            Me.columnConfidential = MyBase.Columns("Confidential")
            Me.columnUsername2 = MyBase.Columns("Username2")
            Me.columnUsername3 = MyBase.Columns("Username3")
            Me.columnDateClosed = MyBase.Columns("DateClosed")
            Me.columnPositionRU = MyBase.Columns("PositionRU")
        End Sub
        
    End Class
    
End Class
