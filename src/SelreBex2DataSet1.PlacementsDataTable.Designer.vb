Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PlacementsDataTable
        Inherits Global.System.Data.TypedTableBase(Of PlacementsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PlacementsRowDeleting As PlacementsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PlacementsRowDeleted As PlacementsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPlacementsRow(ByVal row As PlacementsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPlacementsRow( _
                    PlacementId As String,  _
                    CandFirstName As String,  _
                    CandLastName As String,  _
                    DisplayName As String,  _
                    ContactId As String,  _
                    ClientName As String,  _
                    ClientId As String,  _
                    Username As String,  _
                    VacancyId As String,  _
                    Position As String,  _
                    Company As String,  _
                    WorkAddress1 As String,  _
                    WorkAddress2 As String,  _
                    WorkAddress3 As String,  _
                    City As String,  _
                    Postcode As String,  _
                    WorkTel As String,  _
                    StartDate As Date,  _
                    Fee As String,  _
                    Salary As String,  _
                    Benefits As String,  _
                    PurchaseOrder As String,  _
                    InvoiceDate As Date,  _
                    InvoiceAmount As String,  _
                    RebatePeriod As String,  _
                    JobType As String,  _
                    Notes As String,  _
                    DatePlaced As Date,  _
                    PaymentTerms As Integer,  _
                    Currency1 As String,  _
                    Currency2 As String,  _
                    Lastupdate As Date,  _
                    Invoiced As Boolean,  _
                    RegDate As Date,  _
                    Sector As String,  _
                    OfferAgreedDate As Date,  _
                    ContractSignedDate As Date,  _
                    ResignationDate As Date,  _
                    LeavingDate As Date,  _
                    GuaranteeEndDate As Date,  _
                    SurveySendDate As Date,  _
                    ReviewDate As Date,  _
                    Location As String,  _
                    Discipline As String,  _
                    CandidateProvider As String,  _
                    PercentFeeShare1 As Integer,  _
                    PercentFeeShare2 As Integer,  _
                    MeetCandidateDate As Date,  _
                    FormerCompany As String,  _
                    PaymentTermsNotes As String,  _
                    EmploymentTerminated As Boolean,  _
                    BillableSalary As Decimal,  _
                    InvoiceTotal As Decimal,  _
                    CandidateSource As String,  _
                    NotesId As String,  _
                    BillingContact As String,  _
                    Restricted As Boolean) As PlacementsRow
            Dim rowPlacementsRow As PlacementsRow = CType(Me.NewRow,PlacementsRow)
            Dim columnValuesArray() As Object = New Object() {PlacementId, CandFirstName, CandLastName, DisplayName, ContactId, ClientName, ClientId, Username, VacancyId, Position, Company, WorkAddress1, WorkAddress2, WorkAddress3, City, Postcode, WorkTel, StartDate, Fee, Salary, Benefits, PurchaseOrder, InvoiceDate, InvoiceAmount, RebatePeriod, JobType, Notes, DatePlaced, PaymentTerms, Currency1, Currency2, Lastupdate, Invoiced, RegDate, Sector, OfferAgreedDate, ContractSignedDate, ResignationDate, LeavingDate, GuaranteeEndDate, SurveySendDate, ReviewDate, Location, Discipline, CandidateProvider, PercentFeeShare1, PercentFeeShare2, MeetCandidateDate, FormerCompany, PaymentTermsNotes, EmploymentTerminated, BillableSalary, InvoiceTotal, CandidateSource, NotesId, BillingContact, Restricted}
            rowPlacementsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPlacementsRow)
            Return rowPlacementsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByPlacementId(PlacementId As String) As PlacementsRow
            Return CType(Me.Rows.Find(New Object() {PlacementId}),PlacementsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlacementsDataTable = CType(MyBase.Clone,PlacementsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlacementsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPlacementId = MyBase.Columns("PlacementId")
            Me.columnCandFirstName = MyBase.Columns("CandFirstName")
            Me.columnCandLastName = MyBase.Columns("CandLastName")
            Me.columnDisplayName = MyBase.Columns("DisplayName")
            Me.columnContactId = MyBase.Columns("ContactId")
            Me.columnClientName = MyBase.Columns("ClientName")
            Me.columnClientId = MyBase.Columns("ClientId")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnVacancyId = MyBase.Columns("VacancyId")
            Me.columnPosition = MyBase.Columns("Position")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnWorkAddress1 = MyBase.Columns("WorkAddress1")
            Me.columnWorkAddress2 = MyBase.Columns("WorkAddress2")
            Me.columnWorkAddress3 = MyBase.Columns("WorkAddress3")
            Me.columnCity = MyBase.Columns("City")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnWorkTel = MyBase.Columns("WorkTel")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnFee = MyBase.Columns("Fee")
            Me.columnSalary = MyBase.Columns("Salary")
            Me.columnBenefits = MyBase.Columns("Benefits")
            Me.columnPurchaseOrder = MyBase.Columns("PurchaseOrder")
            Me.columnInvoiceDate = MyBase.Columns("InvoiceDate")
            Me.columnInvoiceAmount = MyBase.Columns("InvoiceAmount")
            Me.columnRebatePeriod = MyBase.Columns("RebatePeriod")
            Me.columnJobType = MyBase.Columns("JobType")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnDatePlaced = MyBase.Columns("DatePlaced")
            Me.columnPaymentTerms = MyBase.Columns("PaymentTerms")
            Me.columnCurrency1 = MyBase.Columns("Currency1")
            Me.columnCurrency2 = MyBase.Columns("Currency2")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnInvoiced = MyBase.Columns("Invoiced")
            Me.columnRegDate = MyBase.Columns("RegDate")
            Me.columnSector = MyBase.Columns("Sector")
            Me.columnOfferAgreedDate = MyBase.Columns("OfferAgreedDate")
            Me.columnContractSignedDate = MyBase.Columns("ContractSignedDate")
            Me.columnResignationDate = MyBase.Columns("ResignationDate")
            Me.columnLeavingDate = MyBase.Columns("LeavingDate")
            Me.columnGuaranteeEndDate = MyBase.Columns("GuaranteeEndDate")
            Me.columnSurveySendDate = MyBase.Columns("SurveySendDate")
            Me.columnReviewDate = MyBase.Columns("ReviewDate")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnDiscipline = MyBase.Columns("Discipline")
            Me.columnCandidateProvider = MyBase.Columns("CandidateProvider")
            Me.columnPercentFeeShare1 = MyBase.Columns("PercentFeeShare1")
            Me.columnPercentFeeShare2 = MyBase.Columns("PercentFeeShare2")
            Me.columnMeetCandidateDate = MyBase.Columns("MeetCandidateDate")
            Me.columnFormerCompany = MyBase.Columns("FormerCompany")
            Me.columnPaymentTermsNotes = MyBase.Columns("PaymentTermsNotes")
            Me.columnEmploymentTerminated = MyBase.Columns("EmploymentTerminated")
            Me.columnBillableSalary = MyBase.Columns("BillableSalary")
            Me.columnInvoiceTotal = MyBase.Columns("InvoiceTotal")
            Me.columnCandidateSource = MyBase.Columns("CandidateSource")
            Me.columnNotesId = MyBase.Columns("NotesId")
            Me.columnBillingContact = MyBase.Columns("BillingContact")
            Me.columnRestricted = MyBase.Columns("Restricted")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPlacementId = New Global.System.Data.DataColumn("PlacementId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlacementId)
            Me.columnCandFirstName = New Global.System.Data.DataColumn("CandFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandFirstName)
            Me.columnCandLastName = New Global.System.Data.DataColumn("CandLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandLastName)
            Me.columnDisplayName = New Global.System.Data.DataColumn("DisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayName)
            Me.columnContactId = New Global.System.Data.DataColumn("ContactId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactId)
            Me.columnClientName = New Global.System.Data.DataColumn("ClientName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientName)
            Me.columnClientId = New Global.System.Data.DataColumn("ClientId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientId)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnVacancyId = New Global.System.Data.DataColumn("VacancyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVacancyId)
            Me.columnPosition = New Global.System.Data.DataColumn("Position", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosition)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnWorkAddress1 = New Global.System.Data.DataColumn("WorkAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkAddress1)
            Me.columnWorkAddress2 = New Global.System.Data.DataColumn("WorkAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkAddress2)
            Me.columnWorkAddress3 = New Global.System.Data.DataColumn("WorkAddress3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkAddress3)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnPostcode = New Global.System.Data.DataColumn("Postcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnWorkTel = New Global.System.Data.DataColumn("WorkTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkTel)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnFee = New Global.System.Data.DataColumn("Fee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFee)
            Me.columnSalary = New Global.System.Data.DataColumn("Salary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalary)
            Me.columnBenefits = New Global.System.Data.DataColumn("Benefits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenefits)
            Me.columnPurchaseOrder = New Global.System.Data.DataColumn("PurchaseOrder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrder)
            Me.columnInvoiceDate = New Global.System.Data.DataColumn("InvoiceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceDate)
            Me.columnInvoiceAmount = New Global.System.Data.DataColumn("InvoiceAmount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceAmount)
            Me.columnRebatePeriod = New Global.System.Data.DataColumn("RebatePeriod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRebatePeriod)
            Me.columnJobType = New Global.System.Data.DataColumn("JobType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobType)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnDatePlaced = New Global.System.Data.DataColumn("DatePlaced", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePlaced)
            Me.columnPaymentTerms = New Global.System.Data.DataColumn("PaymentTerms", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentTerms)
            Me.columnCurrency1 = New Global.System.Data.DataColumn("Currency1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency1)
            Me.columnCurrency2 = New Global.System.Data.DataColumn("Currency2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency2)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnInvoiced = New Global.System.Data.DataColumn("Invoiced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiced)
            Me.columnRegDate = New Global.System.Data.DataColumn("RegDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegDate)
            Me.columnSector = New Global.System.Data.DataColumn("Sector", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSector)
            Me.columnOfferAgreedDate = New Global.System.Data.DataColumn("OfferAgreedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfferAgreedDate)
            Me.columnContractSignedDate = New Global.System.Data.DataColumn("ContractSignedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractSignedDate)
            Me.columnResignationDate = New Global.System.Data.DataColumn("ResignationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResignationDate)
            Me.columnLeavingDate = New Global.System.Data.DataColumn("LeavingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeavingDate)
            Me.columnGuaranteeEndDate = New Global.System.Data.DataColumn("GuaranteeEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuaranteeEndDate)
            Me.columnSurveySendDate = New Global.System.Data.DataColumn("SurveySendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurveySendDate)
            Me.columnReviewDate = New Global.System.Data.DataColumn("ReviewDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReviewDate)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnDiscipline = New Global.System.Data.DataColumn("Discipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscipline)
            Me.columnCandidateProvider = New Global.System.Data.DataColumn("CandidateProvider", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateProvider)
            Me.columnPercentFeeShare1 = New Global.System.Data.DataColumn("PercentFeeShare1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentFeeShare1)
            Me.columnPercentFeeShare2 = New Global.System.Data.DataColumn("PercentFeeShare2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentFeeShare2)
            Me.columnMeetCandidateDate = New Global.System.Data.DataColumn("MeetCandidateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeetCandidateDate)
            Me.columnFormerCompany = New Global.System.Data.DataColumn("FormerCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormerCompany)
            Me.columnPaymentTermsNotes = New Global.System.Data.DataColumn("PaymentTermsNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentTermsNotes)
            Me.columnEmploymentTerminated = New Global.System.Data.DataColumn("EmploymentTerminated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentTerminated)
            Me.columnBillableSalary = New Global.System.Data.DataColumn("BillableSalary", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillableSalary)
            Me.columnInvoiceTotal = New Global.System.Data.DataColumn("InvoiceTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceTotal)
            Me.columnCandidateSource = New Global.System.Data.DataColumn("CandidateSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateSource)
            Me.columnNotesId = New Global.System.Data.DataColumn("NotesId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotesId)
            Me.columnBillingContact = New Global.System.Data.DataColumn("BillingContact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingContact)
            Me.columnRestricted = New Global.System.Data.DataColumn("Restricted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestricted)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPlacementId}, true))
            Me.columnPlacementId.AllowDBNull = false
            Me.columnPlacementId.Unique = true
            Me.columnPlacementId.MaxLength = 30
            Me.columnCandFirstName.MaxLength = 50
            Me.columnCandLastName.MaxLength = 100
            Me.columnDisplayName.MaxLength = 100
            Me.columnContactId.MaxLength = 30
            Me.columnClientName.MaxLength = 100
            Me.columnClientId.MaxLength = 30
            Me.columnUsername.MaxLength = 100
            Me.columnVacancyId.MaxLength = 30
            Me.columnPosition.MaxLength = 250
            Me.columnCompany.MaxLength = 100
            Me.columnWorkAddress1.MaxLength = 100
            Me.columnWorkAddress2.MaxLength = 100
            Me.columnWorkAddress3.MaxLength = 100
            Me.columnCity.MaxLength = 50
            Me.columnPostcode.MaxLength = 25
            Me.columnWorkTel.MaxLength = 25
            Me.columnFee.MaxLength = 30
            Me.columnSalary.MaxLength = 30
            Me.columnBenefits.MaxLength = 100
            Me.columnPurchaseOrder.MaxLength = 30
            Me.columnInvoiceAmount.MaxLength = 30
            Me.columnRebatePeriod.MaxLength = 25
            Me.columnJobType.MaxLength = 25
            Me.columnNotes.MaxLength = 1000
            Me.columnCurrency1.MaxLength = 30
            Me.columnCurrency2.MaxLength = 30
            Me.columnSector.MaxLength = 100
            Me.columnLocation.MaxLength = 50
            Me.columnDiscipline.MaxLength = 100
            Me.columnCandidateProvider.MaxLength = 100
            Me.columnFormerCompany.MaxLength = 100
            Me.columnPaymentTermsNotes.MaxLength = 200
            Me.columnCandidateSource.MaxLength = 100
            Me.columnNotesId.MaxLength = 30
            Me.columnBillingContact.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPlacementsRow() As PlacementsRow
            Return CType(Me.NewRow,PlacementsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlacementsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlacementsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PlacementsRowChangedEvent) Is Nothing) Then
                RaiseEvent PlacementsRowChanged(Me, New PlacementsRowChangeEvent(CType(e.Row,PlacementsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PlacementsRowChangingEvent) Is Nothing) Then
                RaiseEvent PlacementsRowChanging(Me, New PlacementsRowChangeEvent(CType(e.Row,PlacementsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PlacementsRowDeletedEvent) Is Nothing) Then
                RaiseEvent PlacementsRowDeleted(Me, New PlacementsRowChangeEvent(CType(e.Row,PlacementsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PlacementsRowDeletingEvent) Is Nothing) Then
                RaiseEvent PlacementsRowDeleting(Me, New PlacementsRowChangeEvent(CType(e.Row,PlacementsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePlacementsRow(row As PlacementsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SelreBex2DataSet1 = New SelreBex2DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PlacementsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
