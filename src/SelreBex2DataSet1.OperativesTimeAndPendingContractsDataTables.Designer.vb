Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OperativesTimeDataTable
        Inherits Global.System.Data.TypedTableBase(Of OperativesTimeRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event OperativesTimeRowDeleted As OperativesTimeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddOperativesTimeRow(ByVal row As OperativesTimeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddOperativesTimeRow( _
                    ByVal Id As String,  _
                    ByVal ContractId As String,  _
                    ByVal OperativeId As String,  _
                    ByVal JobTitle As String,  _
                    ByVal WeekEnding As Date,  _
                    ByVal Notes As String,  _
                    ByVal Mon As Boolean,  _
                    ByVal Tue As Boolean,  _
                    ByVal Wed As Boolean,  _
                    ByVal Thu As Boolean,  _
                    ByVal Fri As Boolean,  _
                    ByVal Sat As Boolean,  _
                    ByVal Sun As Boolean,  _
                    ByVal PayrollNo As String,  _
                    ByVal PAYE As String,  _
                    ByVal MobileTel As String,  _
                    ByVal BasicPay As Decimal,  _
                    ByVal BasicCharge As Decimal,  _
                    ByVal BasicHours As Decimal,  _
                    ByVal OT1Pay As Decimal,  _
                    ByVal OT1Charge As Decimal,  _
                    ByVal OT1Hours As Decimal,  _
                    ByVal OT2Pay As Decimal,  _
                    ByVal OT2Charge As Decimal,  _
                    ByVal OT2Hours As Decimal,  _
                    ByVal OT3Pay As Decimal,  _
                    ByVal OT3Charge As Decimal,  _
                    ByVal OT3Hours As Decimal,  _
                    ByVal TimeSheetNo As String,  _
                    ByVal SiteName As String,  _
                    ByVal Lastupdate As Date,  _
                    ByVal DayPremium As Decimal,  _
                    ByVal OperativeName As String,  _
                    ByVal PayRollNotes As String,  _
                    ByVal EndDate As Date,  _
                    ByVal HoursOfWork As String,  _
                    ByVal PaymentMade As Boolean,  _
                    ByVal MonHours As String,  _
                    ByVal TueHours As String,  _
                    ByVal WedHours As String,  _
                    ByVal ThuHours As String,  _
                    ByVal FriHours As String,  _
                    ByVal SatHours As String,  _
                    ByVal SunHours As String,  _
                    ByVal StartDate As Date) As OperativesTimeRow
            Dim rowOperativesTimeRow As OperativesTimeRow = CType(Me.NewRow,OperativesTimeRow)
            Dim columnValuesArray() As Object = New Object() {Id, ContractId, OperativeId, JobTitle, WeekEnding, Notes, Mon, Tue, Wed, Thu, Fri, Sat, Sun, PayrollNo, PAYE, MobileTel, BasicPay, BasicCharge, BasicHours, OT1Pay, OT1Charge, OT1Hours, OT2Pay, OT2Charge, OT2Hours, OT3Pay, OT3Charge, OT3Hours, TimeSheetNo, SiteName, Lastupdate, DayPremium, OperativeName, PayRollNotes, EndDate, HoursOfWork, PaymentMade, MonHours, TueHours, WedHours, ThuHours, FriHours, SatHours, SunHours, StartDate}
            rowOperativesTimeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOperativesTimeRow)
            Return rowOperativesTimeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindById(ByVal Id As String) As OperativesTimeRow
            Return CType(Me.Rows.Find(New Object() {Id}),OperativesTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OperativesTimeDataTable = CType(MyBase.Clone,OperativesTimeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OperativesTimeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnContractId = MyBase.Columns("ContractId")
            Me.columnOperativeId = MyBase.Columns("OperativeId")
            Me.columnJobTitle = MyBase.Columns("JobTitle")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnMon = MyBase.Columns("Mon")
            Me.columnTue = MyBase.Columns("Tue")
            Me.columnWed = MyBase.Columns("Wed")
            Me.columnThu = MyBase.Columns("Thu")
            Me.columnFri = MyBase.Columns("Fri")
            Me.columnSat = MyBase.Columns("Sat")
            Me.columnSun = MyBase.Columns("Sun")
            Me.columnPayrollNo = MyBase.Columns("PayrollNo")
            Me.columnPAYE = MyBase.Columns("PAYE")
            Me.columnMobileTel = MyBase.Columns("MobileTel")
            Me.columnBasicPay = MyBase.Columns("BasicPay")
            Me.columnBasicCharge = MyBase.Columns("BasicCharge")
            Me.columnBasicHours = MyBase.Columns("BasicHours")
            Me.columnOT1Pay = MyBase.Columns("OT1Pay")
            Me.columnOT1Charge = MyBase.Columns("OT1Charge")
            Me.columnOT1Hours = MyBase.Columns("OT1Hours")
            Me.columnOT2Pay = MyBase.Columns("OT2Pay")
            Me.columnOT2Charge = MyBase.Columns("OT2Charge")
            Me.columnOT2Hours = MyBase.Columns("OT2Hours")
            Me.columnOT3Pay = MyBase.Columns("OT3Pay")
            Me.columnOT3Charge = MyBase.Columns("OT3Charge")
            Me.columnOT3Hours = MyBase.Columns("OT3Hours")
            Me.columnTimeSheetNo = MyBase.Columns("TimeSheetNo")
            Me.columnSiteName = MyBase.Columns("SiteName")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnDayPremium = MyBase.Columns("DayPremium")
            Me.columnOperativeName = MyBase.Columns("OperativeName")
            Me.columnPayRollNotes = MyBase.Columns("PayRollNotes")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnHoursOfWork = MyBase.Columns("HoursOfWork")
            Me.columnPaymentMade = MyBase.Columns("PaymentMade")
            Me.columnMonHours = MyBase.Columns("MonHours")
            Me.columnTueHours = MyBase.Columns("TueHours")
            Me.columnWedHours = MyBase.Columns("WedHours")
            Me.columnThuHours = MyBase.Columns("ThuHours")
            Me.columnFriHours = MyBase.Columns("FriHours")
            Me.columnSatHours = MyBase.Columns("SatHours")
            Me.columnSunHours = MyBase.Columns("SunHours")
            Me.columnStartDate = MyBase.Columns("StartDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnContractId = New Global.System.Data.DataColumn("ContractId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractId)
            Me.columnOperativeId = New Global.System.Data.DataColumn("OperativeId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperativeId)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnMon = New Global.System.Data.DataColumn("Mon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMon)
            Me.columnTue = New Global.System.Data.DataColumn("Tue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTue)
            Me.columnWed = New Global.System.Data.DataColumn("Wed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWed)
            Me.columnThu = New Global.System.Data.DataColumn("Thu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThu)
            Me.columnFri = New Global.System.Data.DataColumn("Fri", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFri)
            Me.columnSat = New Global.System.Data.DataColumn("Sat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSat)
            Me.columnSun = New Global.System.Data.DataColumn("Sun", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSun)
            Me.columnPayrollNo = New Global.System.Data.DataColumn("PayrollNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayrollNo)
            Me.columnPAYE = New Global.System.Data.DataColumn("PAYE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYE)
            Me.columnMobileTel = New Global.System.Data.DataColumn("MobileTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileTel)
            Me.columnBasicPay = New Global.System.Data.DataColumn("BasicPay", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicPay)
            Me.columnBasicCharge = New Global.System.Data.DataColumn("BasicCharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicCharge)
            Me.columnBasicHours = New Global.System.Data.DataColumn("BasicHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicHours)
            Me.columnOT1Pay = New Global.System.Data.DataColumn("OT1Pay", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT1Pay)
            Me.columnOT1Charge = New Global.System.Data.DataColumn("OT1Charge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT1Charge)
            Me.columnOT1Hours = New Global.System.Data.DataColumn("OT1Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT1Hours)
            Me.columnOT2Pay = New Global.System.Data.DataColumn("OT2Pay", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT2Pay)
            Me.columnOT2Charge = New Global.System.Data.DataColumn("OT2Charge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT2Charge)
            Me.columnOT2Hours = New Global.System.Data.DataColumn("OT2Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT2Hours)
            Me.columnOT3Pay = New Global.System.Data.DataColumn("OT3Pay", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT3Pay)
            Me.columnOT3Charge = New Global.System.Data.DataColumn("OT3Charge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT3Charge)
            Me.columnOT3Hours = New Global.System.Data.DataColumn("OT3Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT3Hours)
            Me.columnTimeSheetNo = New Global.System.Data.DataColumn("TimeSheetNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeSheetNo)
            Me.columnSiteName = New Global.System.Data.DataColumn("SiteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteName)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnDayPremium = New Global.System.Data.DataColumn("DayPremium", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayPremium)
            Me.columnOperativeName = New Global.System.Data.DataColumn("OperativeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperativeName)
            Me.columnPayRollNotes = New Global.System.Data.DataColumn("PayRollNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRollNotes)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnHoursOfWork = New Global.System.Data.DataColumn("HoursOfWork", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoursOfWork)
            Me.columnPaymentMade = New Global.System.Data.DataColumn("PaymentMade", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentMade)
            Me.columnMonHours = New Global.System.Data.DataColumn("MonHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonHours)
            Me.columnTueHours = New Global.System.Data.DataColumn("TueHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueHours)
            Me.columnWedHours = New Global.System.Data.DataColumn("WedHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedHours)
            Me.columnThuHours = New Global.System.Data.DataColumn("ThuHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuHours)
            Me.columnFriHours = New Global.System.Data.DataColumn("FriHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriHours)
            Me.columnSatHours = New Global.System.Data.DataColumn("SatHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSatHours)
            Me.columnSunHours = New Global.System.Data.DataColumn("SunHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunHours)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnId.MaxLength = 30
            Me.columnContractId.MaxLength = 30
            Me.columnOperativeId.MaxLength = 30
            Me.columnJobTitle.MaxLength = 250
            Me.columnNotes.MaxLength = 1000
            Me.columnPayrollNo.MaxLength = 25
            Me.columnPAYE.MaxLength = 25
            Me.columnMobileTel.MaxLength = 25
            Me.columnTimeSheetNo.MaxLength = 25
            Me.columnSiteName.MaxLength = 25
            Me.columnOperativeName.MaxLength = 30
            Me.columnPayRollNotes.MaxLength = 100
            Me.columnHoursOfWork.MaxLength = 30
            Me.columnMonHours.MaxLength = 50
            Me.columnTueHours.MaxLength = 50
            Me.columnWedHours.MaxLength = 50
            Me.columnThuHours.MaxLength = 50
            Me.columnFriHours.MaxLength = 50
            Me.columnSatHours.MaxLength = 50
            Me.columnSunHours.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewOperativesTimeRow() As OperativesTimeRow
            Return CType(Me.NewRow,OperativesTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OperativesTimeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OperativesTimeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OperativesTimeRowChangedEvent) Is Nothing) Then
                RaiseEvent OperativesTimeRowChanged(Me, New OperativesTimeRowChangeEvent(CType(e.Row,OperativesTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OperativesTimeRowChangingEvent) Is Nothing) Then
                RaiseEvent OperativesTimeRowChanging(Me, New OperativesTimeRowChangeEvent(CType(e.Row,OperativesTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OperativesTimeRowDeletedEvent) Is Nothing) Then
                RaiseEvent OperativesTimeRowDeleted(Me, New OperativesTimeRowChangeEvent(CType(e.Row,OperativesTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OperativesTimeRowDeletingEvent) Is Nothing) Then
                RaiseEvent OperativesTimeRowDeleting(Me, New OperativesTimeRowChangeEvent(CType(e.Row,OperativesTimeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveOperativesTimeRow(ByVal row As OperativesTimeRow)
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
            attribute2.FixedValue = "OperativesTimeDataTable"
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
    Partial Public Class PendingContractsDataTable
        Inherits Global.System.Data.TypedTableBase(Of PendingContractsRow)
        
        Private columnPendingId As Global.System.Data.DataColumn
        
        Private columnCompanyId As Global.System.Data.DataColumn
        
        Private columnContactId As Global.System.Data.DataColumn
        
        Private columnPosition As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnPositionsCount As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnShift As Global.System.Data.DataColumn
        
        Private columnRequestedBy As Global.System.Data.DataColumn
        
        Private columnKeySkill1 As Global.System.Data.DataColumn
        
        Private columnKeySkill2 As Global.System.Data.DataColumn
        
        Private columnSitename As Global.System.Data.DataColumn
        
        Private columnShiftHours As Global.System.Data.DataColumn
        
        Private columnShiftGroupId As Global.System.Data.DataColumn
        
        Private columnAssignmentId As Global.System.Data.DataColumn
        
        Private columnMon As Global.System.Data.DataColumn
        
        Private columnTue As Global.System.Data.DataColumn
        
        Private columnWed As Global.System.Data.DataColumn
        
        Private columnThu As Global.System.Data.DataColumn
        
        Private columnFri As Global.System.Data.DataColumn
        
        Private columnSat As Global.System.Data.DataColumn
        
        Private columnSun As Global.System.Data.DataColumn
        
        Private columnPostcode As Global.System.Data.DataColumn
        
        Private columnApprover As Global.System.Data.DataColumn
        
        Private columnApproverId As Global.System.Data.DataColumn
        
        Private columnFinanceManager As Global.System.Data.DataColumn
        
        Private columnFinanceManagerId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PendingContracts"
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
        Public ReadOnly Property PendingIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPendingId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CompanyIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ContactIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PositionsCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionsCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
    End Class
    
End Class
