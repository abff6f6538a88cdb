Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CandidatesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CandidatesRow)
        
        Private columnContactId As Global.System.Data.DataColumn
        
        Private columnDescriptor As Global.System.Data.DataColumn
        
        Private columnDoB As Global.System.Data.DataColumn
        
        Private columnNINumber As Global.System.Data.DataColumn
        
        Private columnNationality As Global.System.Data.DataColumn
        
        Private columnWorkPermitRequired As Global.System.Data.DataColumn
        
        Private columnAvailability As Global.System.Data.DataColumn
        
        Private columnDriveLicence As Global.System.Data.DataColumn
        
        Private columnCanRelocate As Global.System.Data.DataColumn
        
        Private columnRefsChecked As Global.System.Data.DataColumn
        
        Private columnPlaced As Global.System.Data.DataColumn
        
        Private columnPermanentJob As Global.System.Data.DataColumn
        
        Private columnFullTimeJob As Global.System.Data.DataColumn
        
        Private columnSubLocation As Global.System.Data.DataColumn
        
        Private columnPositionWanted As Global.System.Data.DataColumn
        
        Private columnSectorWanted As Global.System.Data.DataColumn
        
        Private columnSalaryWanted As Global.System.Data.DataColumn
        
        Private columnJobType As Global.System.Data.DataColumn
        
        Private columnCurrentSalary As Global.System.Data.DataColumn
        
        Private columnReasonDeclined As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnStartingSalary As Global.System.Data.DataColumn
        
        Private columnSegmentWanted As Global.System.Data.DataColumn
        
        Private columnHasCSCS As Global.System.Data.DataColumn
        
        Private columnCSCSNo As Global.System.Data.DataColumn
        
        Private columnHasWorkPermit As Global.System.Data.DataColumn
        
        Private columnPayRollNo As Global.System.Data.DataColumn
        
        Private columnRejectedKQ As Global.System.Data.DataColumn
        
        Private columnRejectedComp As Global.System.Data.DataColumn
        
        Private columnInvitedToAC As Global.System.Data.DataColumn
        
        Private columnBenefits As Global.System.Data.DataColumn
        
        Private columnIsContractor As Global.System.Data.DataColumn
        
        Private columnLocationWanted As Global.System.Data.DataColumn
        
        Private columnCurrency1 As Global.System.Data.DataColumn
        
        Private columnCurrency2 As Global.System.Data.DataColumn
        
        Private columnCurrency3 As Global.System.Data.DataColumn
        
        Private columnNationality2 As Global.System.Data.DataColumn
        
        Private columnNoticePeriod As Global.System.Data.DataColumn
        
        Private columnLastupdate As Global.System.Data.DataColumn
        
        Private columnBonus As Global.System.Data.DataColumn
        
        Private columnCanWorkAbroad As Global.System.Data.DataColumn
        
        Private columnDateSalaryEntered As Global.System.Data.DataColumn
        
        Private columnAvailabilityStatus As Global.System.Data.DataColumn
        
        Private columnJobNotes As Global.System.Data.DataColumn
        
        Private columnDateCVAdded As Global.System.Data.DataColumn
        
        Private columnUmbrellaCompany As Global.System.Data.DataColumn
        
        Private columnSalaryWanted2 As Global.System.Data.DataColumn
        
        Private columnNegotiable As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NegotiableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNegotiable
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As CandidatesRow
            Get
                Return CType(Me.Rows(index),CandidatesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CandidatesRowChanging As CandidatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CandidatesRowChanged As CandidatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CandidatesRowDeleting As CandidatesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CandidatesRowDeleted As CandidatesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddCandidatesRow(ByVal row As CandidatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddCandidatesRow( _
                    ByVal ContactId As String,  _
                    ByVal Descriptor As Integer,  _
                    ByVal DoB As Date,  _
                    ByVal NINumber As String,  _
                    ByVal Nationality As String,  _
                    ByVal WorkPermitRequired As Boolean,  _
                    ByVal Availability As Date,  _
                    ByVal DriveLicence As Boolean,  _
                    ByVal CanRelocate As Boolean,  _
                    ByVal RefsChecked As Boolean,  _
                    ByVal Placed As Boolean,  _
                    ByVal PermanentJob As String,  _
                    ByVal FullTimeJob As String,  _
                    ByVal SubLocation As String,  _
                    ByVal PositionWanted As String,  _
                    ByVal SectorWanted As String,  _
                    ByVal SalaryWanted As Integer,  _
                    ByVal JobType As String,  _
                    ByVal CurrentSalary As Integer,  _
                    ByVal ReasonDeclined As String,  _
                    ByVal StartDate As Date,  _
                    ByVal StartingSalary As String,  _
                    ByVal SegmentWanted As String,  _
                    ByVal HasCSCS As Boolean,  _
                    ByVal CSCSNo As String,  _
                    ByVal HasWorkPermit As Boolean,  _
                    ByVal PayRollNo As String,  _
                    ByVal RejectedKQ As Boolean,  _
                    ByVal RejectedComp As Boolean,  _
                    ByVal InvitedToAC As Boolean,  _
                    ByVal Benefits As String,  _
                    ByVal IsContractor As Boolean,  _
                    ByVal LocationWanted As String,  _
                    ByVal Currency1 As String,  _
                    ByVal Currency2 As String,  _
                    ByVal Currency3 As String,  _
                    ByVal Nationality2 As String,  _
                    ByVal NoticePeriod As String,  _
                    ByVal Lastupdate As Date,  _
                    ByVal Bonus As String,  _
                    ByVal CanWorkAbroad As Boolean,  _
                    ByVal DateSalaryEntered As Date,  _
                    ByVal AvailabilityStatus As String,  _
                    ByVal JobNotes As String,  _
                    ByVal DateCVAdded As Date,  _
                    ByVal UmbrellaCompany As String,  _
                    ByVal SalaryWanted2 As Integer,  _
                    ByVal Negotiable As Boolean) As CandidatesRow
            Dim rowCandidatesRow As CandidatesRow = CType(Me.NewRow,CandidatesRow)
            Dim columnValuesArray() As Object = New Object() {ContactId, Descriptor, DoB, NINumber, Nationality, WorkPermitRequired, Availability, DriveLicence, CanRelocate, RefsChecked, Placed, PermanentJob, FullTimeJob, SubLocation, PositionWanted, SectorWanted, SalaryWanted, JobType, CurrentSalary, ReasonDeclined, StartDate, StartingSalary, SegmentWanted, HasCSCS, CSCSNo, HasWorkPermit, PayRollNo, RejectedKQ, RejectedComp, InvitedToAC, Benefits, IsContractor, LocationWanted, Currency1, Currency2, Currency3, Nationality2, NoticePeriod, Lastupdate, Bonus, CanWorkAbroad, DateSalaryEntered, AvailabilityStatus, JobNotes, DateCVAdded, UmbrellaCompany, SalaryWanted2, Negotiable}
            rowCandidatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCandidatesRow)
            Return rowCandidatesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByContactId(ByVal ContactId As String) As CandidatesRow
            Return CType(Me.Rows.Find(New Object() {ContactId}),CandidatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CandidatesDataTable = CType(MyBase.Clone,CandidatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CandidatesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnContactId = MyBase.Columns("ContactId")
            Me.columnDescriptor = MyBase.Columns("Descriptor")
            Me.columnDoB = MyBase.Columns("DoB")
            Me.columnNINumber = MyBase.Columns("NINumber")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnWorkPermitRequired = MyBase.Columns("WorkPermitRequired")
            Me.columnAvailability = MyBase.Columns("Availability")
            Me.columnDriveLicence = MyBase.Columns("DriveLicence")
            Me.columnCanRelocate = MyBase.Columns("CanRelocate")
            Me.columnRefsChecked = MyBase.Columns("RefsChecked")
            Me.columnPlaced = MyBase.Columns("Placed")
            Me.columnPermanentJob = MyBase.Columns("PermanentJob")
            Me.columnFullTimeJob = MyBase.Columns("FullTimeJob")
            Me.columnSubLocation = MyBase.Columns("SubLocation")
            Me.columnPositionWanted = MyBase.Columns("PositionWanted")
            Me.columnSectorWanted = MyBase.Columns("SectorWanted")
            Me.columnSalaryWanted = MyBase.Columns("SalaryWanted")
            Me.columnJobType = MyBase.Columns("JobType")
            Me.columnCurrentSalary = MyBase.Columns("CurrentSalary")
            Me.columnReasonDeclined = MyBase.Columns("ReasonDeclined")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnStartingSalary = MyBase.Columns("StartingSalary")
            Me.columnSegmentWanted = MyBase.Columns("SegmentWanted")
            Me.columnHasCSCS = MyBase.Columns("HasCSCS")
            Me.columnCSCSNo = MyBase.Columns("CSCSNo")
            Me.columnHasWorkPermit = MyBase.Columns("HasWorkPermit")
            Me.columnPayRollNo = MyBase.Columns("PayRollNo")
            Me.columnRejectedKQ = MyBase.Columns("RejectedKQ")
            Me.columnRejectedComp = MyBase.Columns("RejectedComp")
            Me.columnInvitedToAC = MyBase.Columns("InvitedToAC")
            Me.columnBenefits = MyBase.Columns("Benefits")
            Me.columnIsContractor = MyBase.Columns("IsContractor")
            Me.columnLocationWanted = MyBase.Columns("LocationWanted")
            Me.columnCurrency1 = MyBase.Columns("Currency1")
            Me.columnCurrency2 = MyBase.Columns("Currency2")
            Me.columnCurrency3 = MyBase.Columns("Currency3")
            Me.columnNationality2 = MyBase.Columns("Nationality2")
            Me.columnNoticePeriod = MyBase.Columns("NoticePeriod")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnBonus = MyBase.Columns("Bonus")
            Me.columnCanWorkAbroad = MyBase.Columns("CanWorkAbroad")
            Me.columnDateSalaryEntered = MyBase.Columns("DateSalaryEntered")
            Me.columnAvailabilityStatus = MyBase.Columns("AvailabilityStatus")
            Me.columnJobNotes = MyBase.Columns("JobNotes")
            Me.columnDateCVAdded = MyBase.Columns("DateCVAdded")
            Me.columnUmbrellaCompany = MyBase.Columns("UmbrellaCompany")
            Me.columnSalaryWanted2 = MyBase.Columns("SalaryWanted2")
            Me.columnNegotiable = MyBase.Columns("Negotiable")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnContactId = New Global.System.Data.DataColumn("ContactId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactId)
            Me.columnDescriptor = New Global.System.Data.DataColumn("Descriptor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescriptor)
            Me.columnDoB = New Global.System.Data.DataColumn("DoB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoB)
            Me.columnNINumber = New Global.System.Data.DataColumn("NINumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNINumber)
            Me.columnNationality = New Global.System.Data.DataColumn("Nationality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationality)
            Me.columnWorkPermitRequired = New Global.System.Data.DataColumn("WorkPermitRequired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkPermitRequired)
            Me.columnAvailability = New Global.System.Data.DataColumn("Availability", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailability)
            Me.columnDriveLicence = New Global.System.Data.DataColumn("DriveLicence", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDriveLicence)
            Me.columnCanRelocate = New Global.System.Data.DataColumn("CanRelocate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanRelocate)
            Me.columnRefsChecked = New Global.System.Data.DataColumn("RefsChecked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefsChecked)
            Me.columnPlaced = New Global.System.Data.DataColumn("Placed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaced)
            Me.columnPermanentJob = New Global.System.Data.DataColumn("PermanentJob", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanentJob)
            Me.columnFullTimeJob = New Global.System.Data.DataColumn("FullTimeJob", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullTimeJob)
            Me.columnSubLocation = New Global.System.Data.DataColumn("SubLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubLocation)
            Me.columnPositionWanted = New Global.System.Data.DataColumn("PositionWanted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPositionWanted)
            Me.columnSectorWanted = New Global.System.Data.DataColumn("SectorWanted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectorWanted)
            Me.columnSalaryWanted = New Global.System.Data.DataColumn("SalaryWanted", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaryWanted)
            Me.columnJobType = New Global.System.Data.DataColumn("JobType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobType)
            Me.columnCurrentSalary = New Global.System.Data.DataColumn("CurrentSalary", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentSalary)
            Me.columnReasonDeclined = New Global.System.Data.DataColumn("ReasonDeclined", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReasonDeclined)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnStartingSalary = New Global.System.Data.DataColumn("StartingSalary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartingSalary)
            Me.columnSegmentWanted = New Global.System.Data.DataColumn("SegmentWanted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSegmentWanted)
            Me.columnHasCSCS = New Global.System.Data.DataColumn("HasCSCS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasCSCS)
            Me.columnCSCSNo = New Global.System.Data.DataColumn("CSCSNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCSCSNo)
            Me.columnHasWorkPermit = New Global.System.Data.DataColumn("HasWorkPermit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasWorkPermit)
            Me.columnPayRollNo = New Global.System.Data.DataColumn("PayRollNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRollNo)
            Me.columnRejectedKQ = New Global.System.Data.DataColumn("RejectedKQ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRejectedKQ)
            Me.columnRejectedComp = New Global.System.Data.DataColumn("RejectedComp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRejectedComp)
            Me.columnInvitedToAC = New Global.System.Data.DataColumn("InvitedToAC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvitedToAC)
            Me.columnBenefits = New Global.System.Data.DataColumn("Benefits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenefits)
            Me.columnIsContractor = New Global.System.Data.DataColumn("IsContractor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsContractor)
            Me.columnLocationWanted = New Global.System.Data.DataColumn("LocationWanted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationWanted)
            Me.columnCurrency1 = New Global.System.Data.DataColumn("Currency1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency1)
            Me.columnCurrency2 = New Global.System.Data.DataColumn("Currency2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency2)
            Me.columnCurrency3 = New Global.System.Data.DataColumn("Currency3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency3)
            Me.columnNationality2 = New Global.System.Data.DataColumn("Nationality2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationality2)
            Me.columnNoticePeriod = New Global.System.Data.DataColumn("NoticePeriod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoticePeriod)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnBonus = New Global.System.Data.DataColumn("Bonus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonus)
            Me.columnCanWorkAbroad = New Global.System.Data.DataColumn("CanWorkAbroad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanWorkAbroad)
            Me.columnDateSalaryEntered = New Global.System.Data.DataColumn("DateSalaryEntered", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateSalaryEntered)
            Me.columnAvailabilityStatus = New Global.System.Data.DataColumn("AvailabilityStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailabilityStatus)
            Me.columnJobNotes = New Global.System.Data.DataColumn("JobNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobNotes)
            Me.columnDateCVAdded = New Global.System.Data.DataColumn("DateCVAdded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateCVAdded)
            Me.columnUmbrellaCompany = New Global.System.Data.DataColumn("UmbrellaCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmbrellaCompany)
            Me.columnSalaryWanted2 = New Global.System.Data.DataColumn("SalaryWanted2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaryWanted2)
            Me.columnNegotiable = New Global.System.Data.DataColumn("Negotiable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNegotiable)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnContactId}, true))
            Me.columnContactId.AllowDBNull = false
            Me.columnContactId.Unique = true
            Me.columnContactId.MaxLength = 30
            Me.columnNINumber.MaxLength = 25
            Me.columnNationality.MaxLength = 100
            Me.columnPermanentJob.MaxLength = 25
            Me.columnFullTimeJob.MaxLength = 25
            Me.columnSubLocation.MaxLength = 50
            Me.columnPositionWanted.MaxLength = 250
            Me.columnSectorWanted.MaxLength = 100
            Me.columnJobType.MaxLength = 25
            Me.columnReasonDeclined.MaxLength = 1000
            Me.columnStartingSalary.MaxLength = 25
            Me.columnSegmentWanted.MaxLength = 50
            Me.columnCSCSNo.MaxLength = 30
            Me.columnPayRollNo.MaxLength = 25
            Me.columnBenefits.MaxLength = 300
            Me.columnLocationWanted.MaxLength = 200
            Me.columnCurrency1.MaxLength = 20
            Me.columnCurrency2.MaxLength = 20
            Me.columnCurrency3.MaxLength = 20
            Me.columnNationality2.MaxLength = 100
            Me.columnNoticePeriod.MaxLength = 30
            Me.columnBonus.MaxLength = 250
            Me.columnAvailabilityStatus.MaxLength = 30
            Me.columnJobNotes.MaxLength = 500
            Me.columnUmbrellaCompany.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewCandidatesRow() As CandidatesRow
            Return CType(Me.NewRow,CandidatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CandidatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CandidatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CandidatesRowChangedEvent) Is Nothing) Then
                RaiseEvent CandidatesRowChanged(Me, New CandidatesRowChangeEvent(CType(e.Row,CandidatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CandidatesRowChangingEvent) Is Nothing) Then
                RaiseEvent CandidatesRowChanging(Me, New CandidatesRowChangeEvent(CType(e.Row,CandidatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CandidatesRowDeletedEvent) Is Nothing) Then
                RaiseEvent CandidatesRowDeleted(Me, New CandidatesRowChangeEvent(CType(e.Row,CandidatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CandidatesRowDeletingEvent) Is Nothing) Then
                RaiseEvent CandidatesRowDeleting(Me, New CandidatesRowChangeEvent(CType(e.Row,CandidatesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveCandidatesRow(ByVal row As CandidatesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
