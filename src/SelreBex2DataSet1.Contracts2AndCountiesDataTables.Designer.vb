Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Contracts2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Contracts2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnContractId = MyBase.Columns("ContractId")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyId = MyBase.Columns("CompanyId")
            Me.columnClientId = MyBase.Columns("ClientId")
            Me.columnDisplayName = MyBase.Columns("DisplayName")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnPurchaseRef = MyBase.Columns("PurchaseRef")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnUserId = MyBase.Columns("UserId")
            Me.columnPayplan = MyBase.Columns("Payplan")
            Me.columnStandardHours = MyBase.Columns("StandardHours")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnReportTo = MyBase.Columns("ReportTo")
            Me.columnInvoicesTo = MyBase.Columns("InvoicesTo")
            Me.columnSector = MyBase.Columns("Sector")
            Me.columnSegment = MyBase.Columns("Segment")
            Me.columnSiteName = MyBase.Columns("SiteName")
            Me.columnClientAccount = MyBase.Columns("ClientAccount")
            Me.columnSiteReference = MyBase.Columns("SiteReference")
            Me.columnCurrentWeekEnd = MyBase.Columns("CurrentWeekEnd")
            Me.columnOperativeId = MyBase.Columns("OperativeId")
            Me.columnPayRollNo = MyBase.Columns("PayRollNo")
            Me.columnWorkMon = MyBase.Columns("WorkMon")
            Me.columnWorkTue = MyBase.Columns("WorkTue")
            Me.columnWorkWed = MyBase.Columns("WorkWed")
            Me.columnWorkThu = MyBase.Columns("WorkThu")
            Me.columnWorkFri = MyBase.Columns("WorkFri")
            Me.columnWorkSat = MyBase.Columns("WorkSat")
            Me.columnWorkSun = MyBase.Columns("WorkSun")
            Me.columnPAYE = MyBase.Columns("PAYE")
            Me.columnShiftId = MyBase.Columns("ShiftId")
            Me.columnContractType = MyBase.Columns("ContractType")
            Me.columnStarRating = MyBase.Columns("StarRating")
            Me.columnRegDate = MyBase.Columns("RegDate")
            Me.columnNominalCode = MyBase.Columns("NominalCode")
            Me.columnWorkHours = MyBase.Columns("WorkHours")
            Me.columnChargeRate = MyBase.Columns("ChargeRate")
            Me.columnPayRate = MyBase.Columns("PayRate")
            Me.columnCurrency = MyBase.Columns("Currency")
            Me.columnVacancyId = MyBase.Columns("VacancyId")
            Me.columnShiftTimes = MyBase.Columns("ShiftTimes")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnKeySkill1 = MyBase.Columns("KeySkill1")
            Me.columnKeySkill2 = MyBase.Columns("KeySkill2")
            Me.columnIsExtension = MyBase.Columns("IsExtension")
            Me.columnEstimatedValue = MyBase.Columns("EstimatedValue")
            Me.columnExport = MyBase.Columns("Export")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnCandidateProvider = MyBase.Columns("CandidateProvider")
            Me.columnPercentFeeShare = MyBase.Columns("PercentFeeShare")
            Me.columnParentContract = MyBase.Columns("ParentContract")
            Me.columnVATNo = MyBase.Columns("VATNo")
            Me.columnVATExempt = MyBase.Columns("VATExempt")
            Me.columnSentToDashboard = MyBase.Columns("SentToDashboard")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnContractId = New Global.System.Data.DataColumn("ContractId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractId)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnCompanyId = New Global.System.Data.DataColumn("CompanyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyId)
            Me.columnClientId = New Global.System.Data.DataColumn("ClientId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientId)
            Me.columnDisplayName = New Global.System.Data.DataColumn("DisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayName)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnPurchaseRef = New Global.System.Data.DataColumn("PurchaseRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseRef)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnUserId = New Global.System.Data.DataColumn("UserId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserId)
            Me.columnPayplan = New Global.System.Data.DataColumn("Payplan", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayplan)
            Me.columnStandardHours = New Global.System.Data.DataColumn("StandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardHours)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnReportTo = New Global.System.Data.DataColumn("ReportTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportTo)
            Me.columnInvoicesTo = New Global.System.Data.DataColumn("InvoicesTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoicesTo)
            Me.columnSector = New Global.System.Data.DataColumn("Sector", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSector)
            Me.columnSegment = New Global.System.Data.DataColumn("Segment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSegment)
            Me.columnSiteName = New Global.System.Data.DataColumn("SiteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteName)
            Me.columnClientAccount = New Global.System.Data.DataColumn("ClientAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientAccount)
            Me.columnSiteReference = New Global.System.Data.DataColumn("SiteReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteReference)
            Me.columnCurrentWeekEnd = New Global.System.Data.DataColumn("CurrentWeekEnd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentWeekEnd)
            Me.columnOperativeId = New Global.System.Data.DataColumn("OperativeId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperativeId)
            Me.columnPayRollNo = New Global.System.Data.DataColumn("PayRollNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRollNo)
            Me.columnWorkMon = New Global.System.Data.DataColumn("WorkMon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkMon)
            Me.columnWorkTue = New Global.System.Data.DataColumn("WorkTue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkTue)
            Me.columnWorkWed = New Global.System.Data.DataColumn("WorkWed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkWed)
            Me.columnWorkThu = New Global.System.Data.DataColumn("WorkThu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkThu)
            Me.columnWorkFri = New Global.System.Data.DataColumn("WorkFri", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkFri)
            Me.columnWorkSat = New Global.System.Data.DataColumn("WorkSat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkSat)
            Me.columnWorkSun = New Global.System.Data.DataColumn("WorkSun", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkSun)
            Me.columnPAYE = New Global.System.Data.DataColumn("PAYE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYE)
            Me.columnShiftId = New Global.System.Data.DataColumn("ShiftId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftId)
            Me.columnContractType = New Global.System.Data.DataColumn("ContractType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractType)
            Me.columnStarRating = New Global.System.Data.DataColumn("StarRating", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStarRating)
            Me.columnRegDate = New Global.System.Data.DataColumn("RegDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegDate)
            Me.columnNominalCode = New Global.System.Data.DataColumn("NominalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominalCode)
            Me.columnWorkHours = New Global.System.Data.DataColumn("WorkHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkHours)
            Me.columnChargeRate = New Global.System.Data.DataColumn("ChargeRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeRate)
            Me.columnPayRate = New Global.System.Data.DataColumn("PayRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRate)
            Me.columnCurrency = New Global.System.Data.DataColumn("Currency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency)
            Me.columnVacancyId = New Global.System.Data.DataColumn("VacancyId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVacancyId)
            Me.columnShiftTimes = New Global.System.Data.DataColumn("ShiftTimes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftTimes)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnKeySkill1 = New Global.System.Data.DataColumn("KeySkill1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeySkill1)
            Me.columnKeySkill2 = New Global.System.Data.DataColumn("KeySkill2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeySkill2)
            Me.columnIsExtension = New Global.System.Data.DataColumn("IsExtension", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsExtension)
            Me.columnEstimatedValue = New Global.System.Data.DataColumn("EstimatedValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedValue)
            Me.columnExport = New Global.System.Data.DataColumn("Export", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnCandidateProvider = New Global.System.Data.DataColumn("CandidateProvider", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCandidateProvider)
            Me.columnPercentFeeShare = New Global.System.Data.DataColumn("PercentFeeShare", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentFeeShare)
            Me.columnParentContract = New Global.System.Data.DataColumn("ParentContract", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentContract)
            Me.columnVATNo = New Global.System.Data.DataColumn("VATNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATNo)
            Me.columnVATExempt = New Global.System.Data.DataColumn("VATExempt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATExempt)
            Me.columnSentToDashboard = New Global.System.Data.DataColumn("SentToDashboard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSentToDashboard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnContractId}, true))
            Me.columnContractId.AllowDBNull = false
            Me.columnContractId.Unique = true
            Me.columnContractId.MaxLength = 30
            Me.columnCompanyName.MaxLength = 100
            Me.columnCompanyId.MaxLength = 30
            Me.columnClientId.MaxLength = 30
            Me.columnDisplayName.MaxLength = 100
            Me.columnPurchaseRef.MaxLength = 100
            Me.columnLocation.MaxLength = 50
            Me.columnUsername.MaxLength = 100
            Me.columnUserId.MaxLength = 30
            Me.columnStatus.MaxLength = 20
            Me.columnNotes.MaxLength = 1000
            Me.columnDescription.MaxLength = 100
            Me.columnReportTo.MaxLength = 50
            Me.columnInvoicesTo.MaxLength = 50
            Me.columnSector.MaxLength = 100
            Me.columnSegment.MaxLength = 50
            Me.columnSiteName.MaxLength = 30
            Me.columnClientAccount.MaxLength = 30
            Me.columnSiteReference.MaxLength = 30
            Me.columnOperativeId.MaxLength = 30
            Me.columnPayRollNo.MaxLength = 50
            Me.columnPAYE.MaxLength = 50
            Me.columnShiftId.MaxLength = 30
            Me.columnContractType.MaxLength = 20
            Me.columnNominalCode.MaxLength = 50
            Me.columnWorkHours.MaxLength = 50
            Me.columnCurrency.MaxLength = 10
            Me.columnVacancyId.MaxLength = 30
            Me.columnShiftTimes.MaxLength = 50
            Me.columnComments.MaxLength = 50
            Me.columnKeySkill1.MaxLength = 50
            Me.columnKeySkill2.MaxLength = 50
            Me.columnShift.MaxLength = 50
            Me.columnCandidateProvider.MaxLength = 100
            Me.columnParentContract.MaxLength = 30
            Me.columnVATNo.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewContracts2Row() As Contracts2Row
            Return CType(Me.NewRow,Contracts2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Contracts2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Contracts2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Contracts2RowChangedEvent) Is Nothing) Then
                RaiseEvent Contracts2RowChanged(Me, New Contracts2RowChangeEvent(CType(e.Row,Contracts2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Contracts2RowChangingEvent) Is Nothing) Then
                RaiseEvent Contracts2RowChanging(Me, New Contracts2RowChangeEvent(CType(e.Row,Contracts2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Contracts2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Contracts2RowDeleted(Me, New Contracts2RowChangeEvent(CType(e.Row,Contracts2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Contracts2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Contracts2RowDeleting(Me, New Contracts2RowChangeEvent(CType(e.Row,Contracts2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveContracts2Row(ByVal row As Contracts2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
            attribute2.FixedValue = "Contracts2DataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CountiesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CountiesRow)
        
        Private columnCountyId As Global.System.Data.DataColumn
        
        Private columnCounty As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Counties"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CountyIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountyId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CountyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCounty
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CountiesRow
            Get
                Return CType(Me.Rows(index),CountiesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CountiesRowChanging As CountiesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CountiesRowChanged As CountiesRowChangeEventHandler
        
    End Class
    
End Class
