Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CompaniesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CompaniesRow)
        
        Private columnCompanyId As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnWebSite As Global.System.Data.DataColumn
        
        Private columnTelNo As Global.System.Data.DataColumn
        
        Private columnSector As Global.System.Data.DataColumn
        
        Private columnCompanySkills As Global.System.Data.DataColumn
        
        Private columnCompanyLog As Global.System.Data.DataColumn
        
        Private columnUserId As Global.System.Data.DataColumn
        
        Private columnOwner As Global.System.Data.DataColumn
        
        Private columnRegDate As Global.System.Data.DataColumn
        
        Private columnLastupdate As Global.System.Data.DataColumn
        
        Private columnPostcode As Global.System.Data.DataColumn
        
        Private columnHotList As Global.System.Data.DataColumn
        
        Private columnMoreOnFile As Global.System.Data.DataColumn
        
        Private columnCompanyRegNo As Global.System.Data.DataColumn
        
        Private columnVATNo As Global.System.Data.DataColumn
        
        Private columnAccountsContact As Global.System.Data.DataColumn
        
        Private columnAccountsId As Global.System.Data.DataColumn
        
        Private columnGridEast As Global.System.Data.DataColumn
        
        Private columnGridNorth As Global.System.Data.DataColumn
        
        Private columnLongitude As Global.System.Data.DataColumn
        
        Private columnLatitude As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnSegment As Global.System.Data.DataColumn
        
        Private columnHasSkills As Global.System.Data.DataColumn
        
        Private columnDateNextCall As Global.System.Data.DataColumn
        
        Private columnDistance As Global.System.Data.DataColumn
        
        Private columnHeadCount As Global.System.Data.DataColumn
        
        Private columnParentCompany As Global.System.Data.DataColumn
        
        Private columnTermsAgreed As Global.System.Data.DataColumn
        
        Private columnParentCompanyId As Global.System.Data.DataColumn
        
        Private columnLastUser As Global.System.Data.DataColumn
        
        Private columnCompanyStatus As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnRestricted As Global.System.Data.DataColumn
        
        Private columnStarRating As Global.System.Data.DataColumn
        
        Private columnRedFlag As Global.System.Data.DataColumn
        
        Private columnCreditLimit As Global.System.Data.DataColumn
        
        Private columnCurrentInvoiceTotal As Global.System.Data.DataColumn
        
        Private columnSubLocation As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnSkillsHitCount As Global.System.Data.DataColumn
        
        Private columnPrePaidDays As Global.System.Data.DataColumn
        
        Private columnAccessList As Global.System.Data.DataColumn
        
        Private columnIsClient As Global.System.Data.DataColumn
        
        Private columnCompanySource As Global.System.Data.DataColumn
        
        Private columnTimeZoneName As Global.System.Data.DataColumn
        
        Private columnTelTemplate As Global.System.Data.DataColumn
        
        Private columnCareersPageURL As Global.System.Data.DataColumn
        
        Private columnEmbargoed As Global.System.Data.DataColumn
        
        Private columnEmbargoExpiry As Global.System.Data.DataColumn
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CompaniesRow
            Get
                Return CType(Me.Rows(index),CompaniesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CompaniesRowChanging As CompaniesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CompaniesRowChanged As CompaniesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CompaniesRowDeleting As CompaniesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CompaniesRowDeleted As CompaniesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddCompaniesRow(ByVal row As CompaniesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddCompaniesRow( _
                    ByVal CompanyId As String,  _
                    ByVal CompanyName As String,  _
                    ByVal Description As String,  _
                    ByVal WebSite As String,  _
                    ByVal TelNo As String,  _
                    ByVal Sector As String,  _
                    ByVal CompanySkills As String,  _
                    ByVal CompanyLog As String,  _
                    ByVal UserId As String,  _
                    ByVal Owner As String,  _
                    ByVal RegDate As Date,  _
                    ByVal Lastupdate As Date,  _
                    ByVal Postcode As String,  _
                    ByVal HotList As String,  _
                    ByVal MoreOnFile As Boolean,  _
                    ByVal CompanyRegNo As String,  _
                    ByVal VATNo As String,  _
                    ByVal AccountsContact As String,  _
                    ByVal AccountsId As String,  _
                    ByVal GridEast As Integer,  _
                    ByVal GridNorth As Integer,  _
                    ByVal Longitude As Double,  _
                    ByVal Latitude As Double,  _
                    ByVal Location As String,  _
                    ByVal Segment As String,  _
                    ByVal HasSkills As Boolean,  _
                    ByVal DateNextCall As Date,  _
                    ByVal Distance As Integer,  _
                    ByVal HeadCount As Integer,  _
                    ByVal ParentCompany As String,  _
                    ByVal TermsAgreed As Boolean,  _
                    ByVal ParentCompanyId As String,  _
                    ByVal LastUser As String,  _
                    ByVal CompanyStatus As String,  _
                    ByVal Email As String,  _
                    ByVal Restricted As Boolean,  _
                    ByVal StarRating As Integer,  _
                    ByVal RedFlag As Boolean,  _
                    ByVal CreditLimit As Decimal,  _
                    ByVal CurrentInvoiceTotal As Decimal,  _
                    ByVal SubLocation As String,  _
                    ByVal Country As String,  _
                    ByVal SkillsHitCount As Integer,  _
                    ByVal PrePaidDays As Decimal,  _
                    ByVal AccessList As String,  _
                    ByVal IsClient As Boolean,  _
                    ByVal CompanySource As String,  _
                    ByVal TimeZoneName As String,  _
                    ByVal TelTemplate As String,  _
                    ByVal CareersPageURL As String,  _
                    ByVal Embargoed As Boolean,  _
                    ByVal EmbargoExpiry As Date) As CompaniesRow
            Dim rowCompaniesRow As CompaniesRow = CType(Me.NewRow,CompaniesRow)
            Dim columnValuesArray() As Object = New Object() {CompanyId, CompanyName, Description, WebSite, TelNo, Sector, CompanySkills, CompanyLog, UserId, Owner, RegDate, Lastupdate, Postcode, HotList, MoreOnFile, CompanyRegNo, VATNo, AccountsContact, AccountsId, GridEast, GridNorth, Longitude, Latitude, Location, Segment, HasSkills, DateNextCall, Distance, HeadCount, ParentCompany, TermsAgreed, ParentCompanyId, LastUser, CompanyStatus, Email, Restricted, StarRating, RedFlag, CreditLimit, CurrentInvoiceTotal, SubLocation, Country, SkillsHitCount, PrePaidDays, AccessList, IsClient, CompanySource, TimeZoneName, TelTemplate, CareersPageURL, Embargoed, EmbargoExpiry}
            rowCompaniesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCompaniesRow)
            Return rowCompaniesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCompanyId(ByVal CompanyId As String) As CompaniesRow
            Return CType(Me.Rows.Find(New Object() {CompanyId}),CompaniesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompaniesDataTable = CType(MyBase.Clone,CompaniesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompaniesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCompanyId = MyBase.Columns("CompanyId")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnWebSite = MyBase.Columns("WebSite")
            Me.columnTelNo = MyBase.Columns("TelNo")
            Me.columnSector = MyBase.Columns("Sector")
            Me.columnCompanySkills = MyBase.Columns("CompanySkills")
            Me.columnCompanyLog = MyBase.Columns("CompanyLog")
            Me.columnUserId = MyBase.Columns("UserId")
            Me.columnOwner = MyBase.Columns("Owner")
            Me.columnRegDate = MyBase.Columns("RegDate")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnHotList = MyBase.Columns("HotList")
            Me.columnMoreOnFile = MyBase.Columns("MoreOnFile")
            Me.columnCompanyRegNo = MyBase.Columns("CompanyRegNo")
            Me.columnVATNo = MyBase.Columns("VATNo")
            Me.columnAccountsContact = MyBase.Columns("AccountsContact")
            Me.columnAccountsId = MyBase.Columns("AccountsId")
            Me.columnGridEast = MyBase.Columns("GridEast")
            Me.columnGridNorth = MyBase.Columns("GridNorth")
            Me.columnLongitude = MyBase.Columns("Longitude")
            Me.columnLatitude = MyBase.Columns("Latitude")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnSegment = MyBase.Columns("Segment")
            Me.columnHasSkills = MyBase.Columns("HasSkills")
            Me.columnDateNextCall = MyBase.Columns("DateNextCall")
            Me.columnDistance = MyBase.Columns("Distance")
            Me.columnHeadCount = MyBase.Columns("HeadCount")
            Me.columnParentCompany = MyBase.Columns("ParentCompany")
            Me.columnTermsAgreed = MyBase.Columns("TermsAgreed")
            Me.columnParentCompanyId = MyBase.Columns("ParentCompanyId")
            Me.columnLastUser = MyBase.Columns("LastUser")
            Me.columnCompanyStatus = MyBase.Columns("CompanyStatus")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnRestricted = MyBase.Columns("Restricted")
            Me.columnStarRating = MyBase.Columns("StarRating")
            Me.columnRedFlag = MyBase.Columns("RedFlag")
            Me.columnCreditLimit = MyBase.Columns("CreditLimit")
            Me.columnCurrentInvoiceTotal = MyBase.Columns("CurrentInvoiceTotal")
            Me.columnSubLocation = MyBase.Columns("SubLocation")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnSkillsHitCount = MyBase.Columns("SkillsHitCount")
            Me.columnPrePaidDays = MyBase.Columns("PrePaidDays")
            Me.columnAccessList = MyBase.Columns("AccessList")
            Me.columnIsClient = MyBase.Columns("IsClient")
            Me.columnCompanySource = MyBase.Columns("CompanySource")
            Me.columnTimeZoneName = MyBase.Columns("TimeZoneName")
            Me.columnTelTemplate = MyBase.Columns("TelTemplate")
            Me.columnCareersPageURL = MyBase.Columns("CareersPageURL")
            Me.columnEmbargoed = MyBase.Columns("Embargoed")
            Me.columnEmbargoExpiry = MyBase.Columns("EmbargoExpiry")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCompanyId = New Global.System.Data.DataColumn("CompanyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyId)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnWebSite = New Global.System.Data.DataColumn("WebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebSite)
            Me.columnTelNo = New Global.System.Data.DataColumn("TelNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelNo)
            Me.columnSector = New Global.System.Data.DataColumn("Sector", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSector)
            Me.columnCompanySkills = New Global.System.Data.DataColumn("CompanySkills", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanySkills)
            Me.columnCompanyLog = New Global.System.Data.DataColumn("CompanyLog", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyLog)
            Me.columnUserId = New Global.System.Data.DataColumn("UserId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserId)
            Me.columnOwner = New Global.System.Data.DataColumn("Owner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwner)
            Me.columnRegDate = New Global.System.Data.DataColumn("RegDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegDate)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnPostcode = New Global.System.Data.DataColumn("Postcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnHotList = New Global.System.Data.DataColumn("HotList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHotList)
            Me.columnMoreOnFile = New Global.System.Data.DataColumn("MoreOnFile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreOnFile)
            Me.columnCompanyRegNo = New Global.System.Data.DataColumn("CompanyRegNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyRegNo)
            Me.columnVATNo = New Global.System.Data.DataColumn("VATNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATNo)
            Me.columnAccountsContact = New Global.System.Data.DataColumn("AccountsContact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountsContact)
            Me.columnAccountsId = New Global.System.Data.DataColumn("AccountsId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountsId)
            Me.columnGridEast = New Global.System.Data.DataColumn("GridEast", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridEast)
            Me.columnGridNorth = New Global.System.Data.DataColumn("GridNorth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridNorth)
            Me.columnLongitude = New Global.System.Data.DataColumn("Longitude", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude)
            Me.columnLatitude = New Global.System.Data.DataColumn("Latitude", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnSegment = New Global.System.Data.DataColumn("Segment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSegment)
            Me.columnHasSkills = New Global.System.Data.DataColumn("HasSkills", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasSkills)
            Me.columnDateNextCall = New Global.System.Data.DataColumn("DateNextCall", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateNextCall)
            Me.columnDistance = New Global.System.Data.DataColumn("Distance", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistance)
            Me.columnHeadCount = New Global.System.Data.DataColumn("HeadCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeadCount)
            Me.columnParentCompany = New Global.System.Data.DataColumn("ParentCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentCompany)
            Me.columnTermsAgreed = New Global.System.Data.DataColumn("TermsAgreed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTermsAgreed)
            Me.columnParentCompanyId = New Global.System.Data.DataColumn("ParentCompanyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentCompanyId)
            Me.columnLastUser = New Global.System.Data.DataColumn("LastUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUser)
            Me.columnCompanyStatus = New Global.System.Data.DataColumn("CompanyStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyStatus)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnRestricted = New Global.System.Data.DataColumn("Restricted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestricted)
            Me.columnStarRating = New Global.System.Data.DataColumn("StarRating", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStarRating)
            Me.columnRedFlag = New Global.System.Data.DataColumn("RedFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedFlag)
            Me.columnCreditLimit = New Global.System.Data.DataColumn("CreditLimit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditLimit)
            Me.columnCurrentInvoiceTotal = New Global.System.Data.DataColumn("CurrentInvoiceTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentInvoiceTotal)
            Me.columnSubLocation = New Global.System.Data.DataColumn("SubLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubLocation)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnSkillsHitCount = New Global.System.Data.DataColumn("SkillsHitCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkillsHitCount)
            Me.columnPrePaidDays = New Global.System.Data.DataColumn("PrePaidDays", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrePaidDays)
            Me.columnAccessList = New Global.System.Data.DataColumn("AccessList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessList)
            Me.columnIsClient = New Global.System.Data.DataColumn("IsClient", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsClient)
            Me.columnCompanySource = New Global.System.Data.DataColumn("CompanySource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanySource)
            Me.columnTimeZoneName = New Global.System.Data.DataColumn("TimeZoneName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeZoneName)
            Me.columnTelTemplate = New Global.System.Data.DataColumn("TelTemplate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelTemplate)
            Me.columnCareersPageURL = New Global.System.Data.DataColumn("CareersPageURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareersPageURL)
            Me.columnEmbargoed = New Global.System.Data.DataColumn("Embargoed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmbargoed)
            Me.columnEmbargoExpiry = New Global.System.Data.DataColumn("EmbargoExpiry", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmbargoExpiry)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCompanyId}, true))
            Me.columnCompanyId.AllowDBNull = false
            Me.columnCompanyId.Unique = true
            Me.columnCompanyId.MaxLength = 30
            Me.columnCompanyName.MaxLength = 100
            Me.columnDescription.MaxLength = 2147483647
            Me.columnWebSite.MaxLength = 100
            Me.columnTelNo.MaxLength = 50
            Me.columnSector.MaxLength = 100
            Me.columnCompanySkills.MaxLength = 100
            Me.columnCompanyLog.MaxLength = 25
            Me.columnUserId.MaxLength = 30
            Me.columnOwner.MaxLength = 100
            Me.columnPostcode.MaxLength = 15
            Me.columnHotList.MaxLength = 100
            Me.columnCompanyRegNo.MaxLength = 25
            Me.columnVATNo.MaxLength = 25
            Me.columnAccountsContact.MaxLength = 50
            Me.columnAccountsId.MaxLength = 30
            Me.columnLocation.MaxLength = 50
            Me.columnSegment.MaxLength = 50
            Me.columnParentCompany.MaxLength = 200
            Me.columnParentCompanyId.MaxLength = 30
            Me.columnLastUser.MaxLength = 30
            Me.columnCompanyStatus.MaxLength = 100
            Me.columnEmail.MaxLength = 200
            Me.columnSubLocation.MaxLength = 50
            Me.columnCountry.MaxLength = 50
            Me.columnAccessList.MaxLength = 25
            Me.columnCompanySource.MaxLength = 100
            Me.columnTimeZoneName.MaxLength = 50
            Me.columnTelTemplate.MaxLength = 20
            Me.columnCareersPageURL.MaxLength = 150
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewCompaniesRow() As CompaniesRow
            Return CType(Me.NewRow,CompaniesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CompaniesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CompaniesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CompaniesRowChangedEvent) Is Nothing) Then
                RaiseEvent CompaniesRowChanged(Me, New CompaniesRowChangeEvent(CType(e.Row,CompaniesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CompaniesRowChangingEvent) Is Nothing) Then
                RaiseEvent CompaniesRowChanging(Me, New CompaniesRowChangeEvent(CType(e.Row,CompaniesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CompaniesRowDeletedEvent) Is Nothing) Then
                RaiseEvent CompaniesRowDeleted(Me, New CompaniesRowChangeEvent(CType(e.Row,CompaniesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CompaniesRowDeletingEvent) Is Nothing) Then
                RaiseEvent CompaniesRowDeleting(Me, New CompaniesRowChangeEvent(CType(e.Row,CompaniesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveCompaniesRow(ByVal row As CompaniesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
