Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InvoicesDataTable
        Inherits Global.System.Data.TypedTableBase(Of InvoicesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event InvoicesRowChanging As InvoicesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event InvoicesRowChanged As InvoicesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event InvoicesRowDeleting As InvoicesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event InvoicesRowDeleted As InvoicesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddInvoicesRow(ByVal row As InvoicesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddInvoicesRow( _
                    ByVal InvoiceId As String,  _
                    ByVal InvoiceType As String,  _
                    ByVal InvoiceNumber As String,  _
                    ByVal InvoiceDate As Date,  _
                    ByVal OriginalNo As String,  _
                    ByVal OriginalId As String,  _
                    ByVal OriginatingCountry As String,  _
                    ByVal OriginatingOffice As String,  _
                    ByVal RegDate As Date,  _
                    ByVal Lastupdate As Date,  _
                    ByVal _ReadOnly As Boolean,  _
                    ByVal Username As String,  _
                    ByVal UserId As String,  _
                    ByVal CompanyName As String,  _
                    ByVal CompanyId As String,  _
                    ByVal ClientName As String,  _
                    ByVal ClientId As String,  _
                    ByVal VacancyId As String,  _
                    ByVal Position As String,  _
                    ByVal Sector As String,  _
                    ByVal Discipline As String,  _
                    ByVal JobLocation As String,  _
                    ByVal PlacementId As String,  _
                    ByVal CandidateName As String,  _
                    ByVal CandidateId As String,  _
                    ByVal StartDate As Date,  _
                    ByVal CandidateSource As String,  _
                    ByVal WIPStatus As String,  _
                    ByVal InvoiceNotes As String,  _
                    ByVal Currency As String,  _
                    ByVal CurrencyId As String,  _
                    ByVal CurrencyRate As Decimal,  _
                    ByVal VATRate As Decimal,  _
                    ByVal InvoiceNetTotal As Decimal,  _
                    ByVal VATAmount As Decimal,  _
                    ByVal InvoiceGrossTotal As Decimal,  _
                    ByVal GBPTotalNet As Decimal,  _
                    ByVal GBPTotalGross As Decimal,  _
                    ByVal ForecastPaymentDate As Date,  _
                    ByVal PaymentDate As Date,  _
                    ByVal PaymentAmount As Decimal,  _
                    ByVal PaymentNotes As String,  _
                    ByVal MovementDate As Date,  _
                    ByVal PaymentMade As Boolean,  _
                    ByVal ContactTel As String,  _
                    ByVal ContactEmail As String,  _
                    ByVal BillingAddress1 As String,  _
                    ByVal BillingAddress2 As String,  _
                    ByVal BillingAddress3 As String,  _
                    ByVal BillingCity As String,  _
                    ByVal BillingPostcode As String,  _
                    ByVal CostOfSale As Decimal,  _
                    ByVal BusinessTaxRate As Decimal,  _
                    ByVal Origination As String,  _
                    ByVal DebtorOffice As String,  _
                    ByVal InvoiceStatus As String) As InvoicesRow
            Dim rowInvoicesRow As InvoicesRow = CType(Me.NewRow,InvoicesRow)
            Dim columnValuesArray() As Object = New Object() {InvoiceId, InvoiceType, InvoiceNumber, InvoiceDate, OriginalNo, OriginalId, OriginatingCountry, OriginatingOffice, RegDate, Lastupdate, _ReadOnly, Username, UserId, CompanyName, CompanyId, ClientName, ClientId, VacancyId, Position, Sector, Discipline, JobLocation, PlacementId, CandidateName, CandidateId, StartDate, CandidateSource, WIPStatus, InvoiceNotes, Currency, CurrencyId, CurrencyRate, VATRate, InvoiceNetTotal, VATAmount, InvoiceGrossTotal, GBPTotalNet, GBPTotalGross, ForecastPaymentDate, PaymentDate, PaymentAmount, PaymentNotes, MovementDate, PaymentMade, ContactTel, ContactEmail, BillingAddress1, BillingAddress2, BillingAddress3, BillingCity, BillingPostcode, CostOfSale, BusinessTaxRate, Origination, DebtorOffice, InvoiceStatus}
            rowInvoicesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInvoicesRow)
            Return rowInvoicesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByInvoiceId(ByVal InvoiceId As String) As InvoicesRow
            Return CType(Me.Rows.Find(New Object() {InvoiceId}),InvoicesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InvoicesDataTable = CType(MyBase.Clone,InvoicesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InvoicesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnInvoiceId = MyBase.Columns("InvoiceId")
            Me.columnInvoiceType = MyBase.Columns("InvoiceType")
            Me.columnInvoiceNumber = MyBase.Columns("InvoiceNumber")
            Me.columnInvoiceDate = MyBase.Columns("InvoiceDate")
            Me.columnOriginalNo = MyBase.Columns("OriginalNo")
            Me.columnOriginalId = MyBase.Columns("OriginalId")
            Me.columnOriginatingCountry = MyBase.Columns("OriginatingCountry")
            Me.columnOriginatingOffice = MyBase.Columns("OriginatingOffice")
            Me.columnRegDate = MyBase.Columns("RegDate")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnReadOnly = MyBase.Columns("ReadOnly")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnUserId = MyBase.Columns("UserId")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyId = MyBase.Columns("CompanyId")
            Me.columnClientName = MyBase.Columns("ClientName")
            Me.columnClientId = MyBase.Columns("ClientId")
            Me.columnVacancyId = MyBase.Columns("VacancyId")
            Me.columnPosition = MyBase.Columns("Position")
            Me.columnSector = MyBase.Columns("Sector")
            Me.columnDiscipline = MyBase.Columns("Discipline")
            Me.columnJobLocation = MyBase.Columns("JobLocation")
            Me.columnPlacementId = MyBase.Columns("PlacementId")
            Me.columnCandidateName = MyBase.Columns("CandidateName")
            Me.columnCandidateId = MyBase.Columns("CandidateId")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnCandidateSource = MyBase.Columns("CandidateSource")
            Me.columnWIPStatus = MyBase.Columns("WIPStatus")
            Me.columnInvoiceNotes = MyBase.Columns("InvoiceNotes")
            Me.columnCurrency = MyBase.Columns("Currency")
            Me.columnCurrencyId = MyBase.Columns("CurrencyId")
            Me.columnCurrencyRate = MyBase.Columns("CurrencyRate")
            Me.columnVATRate = MyBase.Columns("VATRate")
            Me.columnInvoiceNetTotal = MyBase.Columns("InvoiceNetTotal")
            Me.columnVATAmount = MyBase.Columns("VATAmount")
            Me.columnInvoiceGrossTotal = MyBase.Columns("InvoiceGrossTotal")
            Me.columnGBPTotalNet = MyBase.Columns("GBPTotalNet")
            Me.columnGBPTotalGross = MyBase.Columns("GBPTotalGross")
            Me.columnForecastPaymentDate = MyBase.Columns("ForecastPaymentDate")
            Me.columnPaymentDate = MyBase.Columns("PaymentDate")
            Me.columnPaymentAmount = MyBase.Columns("PaymentAmount")
            Me.columnPaymentNotes = MyBase.Columns("PaymentNotes")
            Me.columnMovementDate = MyBase.Columns("MovementDate")
            Me.columnPaymentMade = MyBase.Columns("PaymentMade")
            Me.columnContactTel = MyBase.Columns("ContactTel")
            Me.columnContactEmail = MyBase.Columns("ContactEmail")
            Me.columnBillingAddress1 = MyBase.Columns("BillingAddress1")
            Me.columnBillingAddress2 = MyBase.Columns("BillingAddress2")
            Me.columnBillingAddress3 = MyBase.Columns("BillingAddress3")
            Me.columnBillingCity = MyBase.Columns("BillingCity")
            Me.columnBillingPostcode = MyBase.Columns("BillingPostcode")
            Me.columnCostOfSale = MyBase.Columns("CostOfSale")
            Me.columnBusinessTaxRate = MyBase.Columns("BusinessTaxRate")
            Me.columnOrigination = MyBase.Columns("Origination")
            Me.columnDebtorOffice = MyBase.Columns("DebtorOffice")
            Me.columnInvoiceStatus = MyBase.Columns("InvoiceStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnInvoiceId = New Global.System.Data.DataColumn("InvoiceId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceId)
            Me.columnInvoiceType = New Global.System.Data.DataColumn("InvoiceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceType)
            Me.columnInvoiceNumber = New Global.System.Data.DataColumn("InvoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNumber)
            Me.columnInvoiceDate = New Global.System.Data.DataColumn("InvoiceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceDate)
            Me.columnOriginalNo = New Global.System.Data.DataColumn("OriginalNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalNo)
            Me.columnOriginalId = New Global.System.Data.DataColumn("OriginalId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalId)
            Me.columnOriginatingCountry = New Global.System.Data.DataColumn("OriginatingCountry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginatingCountry)
            Me.columnOriginatingOffice = New Global.System.Data.DataColumn("OriginatingOffice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginatingOffice)
            Me.columnRegDate = New Global.System.Data.DataColumn("RegDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegDate)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnReadOnly = New Global.System.Data.DataColumn("ReadOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ReadOnlyColumn")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnReadOnly")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_UserColumnName", "ReadOnly")
            MyBase.Columns.Add(Me.columnReadOnly)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnUserId = New Global.System.Data.DataColumn("UserId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserId)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnCompanyId = New Global.System.Data.DataColumn("CompanyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyId)
            Me.columnClientName = New Global.System.Data.DataColumn("ClientName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientName)
            Me.columnClientId = New Global.System.Data.DataColumn("ClientId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientId)
            Me.columnVacancyId = New Global.System.Data.DataColumn("VacancyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVacancyId)
            Me.columnPosition = New Global.System.Data.DataColumn("Position", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosition)
            Me.columnSector = New Global.System.Data.DataColumn("Sector", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSector)
            Me.columnDiscipline = New Global.System.Data.DataColumn("Discipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscipline)
            Me.columnJobLocation = New Global.System.Data.DataColumn("JobLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobLocation)
            Me.columnPlacementId = New Global.System.Data.DataColumn("PlacementId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlacementId)
            Me.columnCandidateName = New Global.System.Data.DataColumn("CandidateName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateName)
            Me.columnCandidateId = New Global.System.Data.DataColumn("CandidateId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateId)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnCandidateSource = New Global.System.Data.DataColumn("CandidateSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateSource)
            Me.columnWIPStatus = New Global.System.Data.DataColumn("WIPStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWIPStatus)
            Me.columnInvoiceNotes = New Global.System.Data.DataColumn("InvoiceNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNotes)
            Me.columnCurrency = New Global.System.Data.DataColumn("Currency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency)
            Me.columnCurrencyId = New Global.System.Data.DataColumn("CurrencyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyId)
            Me.columnCurrencyRate = New Global.System.Data.DataColumn("CurrencyRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyRate)
            Me.columnVATRate = New Global.System.Data.DataColumn("VATRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATRate)
            Me.columnInvoiceNetTotal = New Global.System.Data.DataColumn("InvoiceNetTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNetTotal)
            Me.columnVATAmount = New Global.System.Data.DataColumn("VATAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATAmount)
            Me.columnInvoiceGrossTotal = New Global.System.Data.DataColumn("InvoiceGrossTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceGrossTotal)
            Me.columnGBPTotalNet = New Global.System.Data.DataColumn("GBPTotalNet", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGBPTotalNet)
            Me.columnGBPTotalGross = New Global.System.Data.DataColumn("GBPTotalGross", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGBPTotalGross)
            Me.columnForecastPaymentDate = New Global.System.Data.DataColumn("ForecastPaymentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForecastPaymentDate)
            Me.columnPaymentDate = New Global.System.Data.DataColumn("PaymentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDate)
            Me.columnPaymentAmount = New Global.System.Data.DataColumn("PaymentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentAmount)
            Me.columnPaymentNotes = New Global.System.Data.DataColumn("PaymentNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentNotes)
            Me.columnMovementDate = New Global.System.Data.DataColumn("MovementDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMovementDate)
            Me.columnPaymentMade = New Global.System.Data.DataColumn("PaymentMade", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentMade)
            Me.columnContactTel = New Global.System.Data.DataColumn("ContactTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactTel)
            Me.columnContactEmail = New Global.System.Data.DataColumn("ContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactEmail)
            Me.columnBillingAddress1 = New Global.System.Data.DataColumn("BillingAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingAddress1)
            Me.columnBillingAddress2 = New Global.System.Data.DataColumn("BillingAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingAddress2)
            Me.columnBillingAddress3 = New Global.System.Data.DataColumn("BillingAddress3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingAddress3)
            Me.columnBillingCity = New Global.System.Data.DataColumn("BillingCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingCity)
            Me.columnBillingPostcode = New Global.System.Data.DataColumn("BillingPostcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingPostcode)
            Me.columnCostOfSale = New Global.System.Data.DataColumn("CostOfSale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostOfSale)
            Me.columnBusinessTaxRate = New Global.System.Data.DataColumn("BusinessTaxRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusinessTaxRate)
            Me.columnOrigination = New Global.System.Data.DataColumn("Origination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigination)
            Me.columnDebtorOffice = New Global.System.Data.DataColumn("DebtorOffice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebtorOffice)
            Me.columnInvoiceStatus = New Global.System.Data.DataColumn("InvoiceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceStatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnInvoiceId}, true))
            Me.columnInvoiceId.AllowDBNull = false
            Me.columnInvoiceId.Unique = true
            Me.columnInvoiceId.MaxLength = 30
            Me.columnInvoiceType.MaxLength = 30
            Me.columnInvoiceNumber.MaxLength = 75
            Me.columnOriginalNo.MaxLength = 75
            Me.columnOriginalId.MaxLength = 75
            Me.columnOriginatingCountry.MaxLength = 100
            Me.columnOriginatingOffice.MaxLength = 100
            Me.columnUsername.MaxLength = 100
            Me.columnUserId.MaxLength = 30
            Me.columnCompanyName.MaxLength = 100
            Me.columnCompanyId.MaxLength = 30
            Me.columnClientName.MaxLength = 100
            Me.columnClientId.MaxLength = 30
            Me.columnVacancyId.MaxLength = 30
            Me.columnPosition.MaxLength = 100
            Me.columnSector.MaxLength = 100
            Me.columnDiscipline.MaxLength = 50
            Me.columnJobLocation.MaxLength = 100
            Me.columnPlacementId.MaxLength = 30
            Me.columnCandidateName.MaxLength = 100
            Me.columnCandidateId.MaxLength = 30
            Me.columnCandidateSource.MaxLength = 100
            Me.columnWIPStatus.MaxLength = 50
            Me.columnInvoiceNotes.MaxLength = 1000
            Me.columnCurrency.MaxLength = 20
            Me.columnCurrencyId.MaxLength = 30
            Me.columnPaymentNotes.MaxLength = 500
            Me.columnContactTel.MaxLength = 50
            Me.columnContactEmail.MaxLength = 150
            Me.columnBillingAddress1.MaxLength = 100
            Me.columnBillingAddress2.MaxLength = 100
            Me.columnBillingAddress3.MaxLength = 100
            Me.columnBillingCity.MaxLength = 50
            Me.columnBillingPostcode.MaxLength = 25
            Me.columnOrigination.MaxLength = 50
            Me.columnDebtorOffice.MaxLength = 100
            Me.columnInvoiceStatus.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewInvoicesRow() As InvoicesRow
            Return CType(Me.NewRow,InvoicesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InvoicesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InvoicesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.InvoicesRowChangedEvent) Is Nothing) Then
                RaiseEvent InvoicesRowChanged(Me, New InvoicesRowChangeEvent(CType(e.Row,InvoicesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.InvoicesRowChangingEvent) Is Nothing) Then
                RaiseEvent InvoicesRowChanging(Me, New InvoicesRowChangeEvent(CType(e.Row,InvoicesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.InvoicesRowDeletedEvent) Is Nothing) Then
                RaiseEvent InvoicesRowDeleted(Me, New InvoicesRowChangeEvent(CType(e.Row,InvoicesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.InvoicesRowDeletingEvent) Is Nothing) Then
                RaiseEvent InvoicesRowDeleting(Me, New InvoicesRowChangeEvent(CType(e.Row,InvoicesRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
