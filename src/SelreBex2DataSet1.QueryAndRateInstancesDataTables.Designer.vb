Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QueryDataTable
        Inherits Global.System.Data.TypedTableBase(Of QueryRow)
        
        Private columnUserId As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnShortUser As Global.System.Data.DataColumn
        
        Private columnBackColour As Global.System.Data.DataColumn
        
        Private columnForeColour As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnUIStyle As Global.System.Data.DataColumn
        
        Private columnSiteName As Global.System.Data.DataColumn
        
        Private columnEntered As Global.System.Data.DataColumn
        
        Private columnAllowDelete As Global.System.Data.DataColumn
        
        Private columnAllowExport As Global.System.Data.DataColumn
        
        Private columnAllowMenuAccess As Global.System.Data.DataColumn
        
        Private columnSalesCallsTarget As Global.System.Data.DataColumn
        
        Private columnManager As Global.System.Data.DataColumn
        
        Private columnDefaultSector As Global.System.Data.DataColumn
        
        Private columnDefaultSegment As Global.System.Data.DataColumn
        
        Private columnLastupdate As Global.System.Data.DataColumn
        
        Private columnAllowBulkEmail As Global.System.Data.DataColumn
        
        Private columnTeamId As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnOffice As Global.System.Data.DataColumn
        
        Private columnUserStatus As Global.System.Data.DataColumn
        
        Private columnAllowRestrictedAccess As Global.System.Data.DataColumn
        
        Private columnCanSetRestrictedStatus As Global.System.Data.DataColumn
        
        Private columnSignaturesOnServer As Global.System.Data.DataColumn
        
        Private columnRSClientVersion As Global.System.Data.DataColumn
        
        Private columnWebSiteUsername As Global.System.Data.DataColumn
        
        Private columnWebSitePassword As Global.System.Data.DataColumn
        
        Private columnUserJobTitle As Global.System.Data.DataColumn
        
        Private columnSuspended As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WebSitePasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebSitePassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UserJobTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserJobTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SuspendedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuspended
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QueryRow
            Get
                Return CType(Me.Rows(index),QueryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event QueryRowChanging As QueryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event QueryRowChanged As QueryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event QueryRowDeleting As QueryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event QueryRowDeleted As QueryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddQueryRow(ByVal row As QueryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddQueryRow( _
                    ByVal UserId As String,  _
                    ByVal UserName As String,  _
                    ByVal Password As String,  _
                    ByVal ShortUser As String,  _
                    ByVal BackColour As Integer,  _
                    ByVal ForeColour As Integer,  _
                    ByVal Email As String,  _
                    ByVal UIStyle As String,  _
                    ByVal SiteName As String,  _
                    ByVal Entered As Date,  _
                    ByVal AllowDelete As Boolean,  _
                    ByVal AllowExport As Boolean,  _
                    ByVal AllowMenuAccess As Boolean,  _
                    ByVal SalesCallsTarget As Integer,  _
                    ByVal Manager As String,  _
                    ByVal DefaultSector As String,  _
                    ByVal DefaultSegment As String,  _
                    ByVal Lastupdate As Date,  _
                    ByVal AllowBulkEmail As Boolean,  _
                    ByVal TeamId As String,  _
                    ByVal Country As String,  _
                    ByVal Office As String,  _
                    ByVal UserStatus As Integer,  _
                    ByVal AllowRestrictedAccess As Boolean,  _
                    ByVal CanSetRestrictedStatus As Boolean,  _
                    ByVal SignaturesOnServer As Boolean,  _
                    ByVal RSClientVersion As String,  _
                    ByVal WebSiteUsername As String,  _
                    ByVal WebSitePassword As String,  _
                    ByVal UserJobTitle As String,  _
                    ByVal Suspended As Boolean) As QueryRow
            Dim rowQueryRow As QueryRow = CType(Me.NewRow,QueryRow)
            Dim columnValuesArray() As Object = New Object() {UserId, UserName, Password, ShortUser, BackColour, ForeColour, Email, UIStyle, SiteName, Entered, AllowDelete, AllowExport, AllowMenuAccess, SalesCallsTarget, Manager, DefaultSector, DefaultSegment, Lastupdate, AllowBulkEmail, TeamId, Country, Office, UserStatus, AllowRestrictedAccess, CanSetRestrictedStatus, SignaturesOnServer, RSClientVersion, WebSiteUsername, WebSitePassword, UserJobTitle, Suspended}
            rowQueryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQueryRow)
            Return rowQueryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QueryDataTable = CType(MyBase.Clone,QueryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QueryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnUserId = MyBase.Columns("UserId")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnShortUser = MyBase.Columns("ShortUser")
            Me.columnBackColour = MyBase.Columns("BackColour")
            Me.columnForeColour = MyBase.Columns("ForeColour")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnUIStyle = MyBase.Columns("UIStyle")
            Me.columnSiteName = MyBase.Columns("SiteName")
            Me.columnEntered = MyBase.Columns("Entered")
            Me.columnAllowDelete = MyBase.Columns("AllowDelete")
            Me.columnAllowExport = MyBase.Columns("AllowExport")
            Me.columnAllowMenuAccess = MyBase.Columns("AllowMenuAccess")
            Me.columnSalesCallsTarget = MyBase.Columns("SalesCallsTarget")
            Me.columnManager = MyBase.Columns("Manager")
            Me.columnDefaultSector = MyBase.Columns("DefaultSector")
            Me.columnDefaultSegment = MyBase.Columns("DefaultSegment")
            Me.columnLastupdate = MyBase.Columns("Lastupdate")
            Me.columnAllowBulkEmail = MyBase.Columns("AllowBulkEmail")
            Me.columnTeamId = MyBase.Columns("TeamId")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnOffice = MyBase.Columns("Office")
            Me.columnUserStatus = MyBase.Columns("UserStatus")
            Me.columnAllowRestrictedAccess = MyBase.Columns("AllowRestrictedAccess")
            Me.columnCanSetRestrictedStatus = MyBase.Columns("CanSetRestrictedStatus")
            Me.columnSignaturesOnServer = MyBase.Columns("SignaturesOnServer")
            Me.columnRSClientVersion = MyBase.Columns("RSClientVersion")
            Me.columnWebSiteUsername = MyBase.Columns("WebSiteUsername")
            Me.columnWebSitePassword = MyBase.Columns("WebSitePassword")
            Me.columnUserJobTitle = MyBase.Columns("UserJobTitle")
            Me.columnSuspended = MyBase.Columns("Suspended")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUserId = New Global.System.Data.DataColumn("UserId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserId)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnShortUser = New Global.System.Data.DataColumn("ShortUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortUser)
            Me.columnBackColour = New Global.System.Data.DataColumn("BackColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColour)
            Me.columnForeColour = New Global.System.Data.DataColumn("ForeColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColour)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnUIStyle = New Global.System.Data.DataColumn("UIStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIStyle)
            Me.columnSiteName = New Global.System.Data.DataColumn("SiteName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteName)
            Me.columnEntered = New Global.System.Data.DataColumn("Entered", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntered)
            Me.columnAllowDelete = New Global.System.Data.DataColumn("AllowDelete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowDelete)
            Me.columnAllowExport = New Global.System.Data.DataColumn("AllowExport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowExport)
            Me.columnAllowMenuAccess = New Global.System.Data.DataColumn("AllowMenuAccess", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowMenuAccess)
            Me.columnSalesCallsTarget = New Global.System.Data.DataColumn("SalesCallsTarget", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesCallsTarget)
            Me.columnManager = New Global.System.Data.DataColumn("Manager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManager)
            Me.columnDefaultSector = New Global.System.Data.DataColumn("DefaultSector", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultSector)
            Me.columnDefaultSegment = New Global.System.Data.DataColumn("DefaultSegment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultSegment)
            Me.columnLastupdate = New Global.System.Data.DataColumn("Lastupdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastupdate)
            Me.columnAllowBulkEmail = New Global.System.Data.DataColumn("AllowBulkEmail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowBulkEmail)
            Me.columnTeamId = New Global.System.Data.DataColumn("TeamId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeamId)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnOffice = New Global.System.Data.DataColumn("Office", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffice)
            Me.columnUserStatus = New Global.System.Data.DataColumn("UserStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserStatus)
            Me.columnAllowRestrictedAccess = New Global.System.Data.DataColumn("AllowRestrictedAccess", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowRestrictedAccess)
            Me.columnCanSetRestrictedStatus = New Global.System.Data.DataColumn("CanSetRestrictedStatus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanSetRestrictedStatus)
            Me.columnSignaturesOnServer = New Global.System.Data.DataColumn("SignaturesOnServer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignaturesOnServer)
            Me.columnRSClientVersion = New Global.System.Data.DataColumn("RSClientVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSClientVersion)
            Me.columnWebSiteUsername = New Global.System.Data.DataColumn("WebSiteUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebSiteUsername)
            Me.columnWebSitePassword = New Global.System.Data.DataColumn("WebSitePassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebSitePassword)
            Me.columnUserJobTitle = New Global.System.Data.DataColumn("UserJobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserJobTitle)
            Me.columnSuspended = New Global.System.Data.DataColumn("Suspended", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuspended)
            Me.columnUserId.AllowDBNull = false
            Me.columnUserId.MaxLength = 30
            Me.columnUserName.MaxLength = 100
            Me.columnPassword.MaxLength = 30
            Me.columnShortUser.MaxLength = 25
            Me.columnEmail.MaxLength = 200
            Me.columnUIStyle.MaxLength = 50
            Me.columnSiteName.MaxLength = 50
            Me.columnManager.MaxLength = 100
            Me.columnDefaultSector.MaxLength = 100
            Me.columnDefaultSegment.MaxLength = 50
            Me.columnTeamId.MaxLength = 30
            Me.columnCountry.MaxLength = 100
            Me.columnOffice.MaxLength = 100
            Me.columnRSClientVersion.MaxLength = 25
            Me.columnWebSiteUsername.MaxLength = 100
            Me.columnWebSitePassword.MaxLength = 50
            Me.columnUserJobTitle.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewQueryRow() As QueryRow
            Return CType(Me.NewRow,QueryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QueryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QueryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QueryRowChanged(Me, New QueryRowChangeEvent(CType(e.Row,QueryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QueryRowChanging(Me, New QueryRowChangeEvent(CType(e.Row,QueryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QueryRowDeleted(Me, New QueryRowChangeEvent(CType(e.Row,QueryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QueryRowDeleting(Me, New QueryRowChangeEvent(CType(e.Row,QueryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveQueryRow(ByVal row As QueryRow)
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
            attribute2.FixedValue = "QueryDataTable"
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
    Partial Public Class RateInstancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of RateInstancesRow)
        
        Private columnRateInstanceId As Global.System.Data.DataColumn
        
        Private columnContractId As Global.System.Data.DataColumn
        
        Private columnRateId As Global.System.Data.DataColumn
        
        Private columnOperativeId As Global.System.Data.DataColumn
        
        Private columnExpiryDate As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnChargeRate As Global.System.Data.DataColumn
        
        Private columnPayRate As Global.System.Data.DataColumn
        
        Private columnShift As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RateInstances"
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
        Public ReadOnly Property RateInstanceIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateInstanceId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ContractIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContractId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RateIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OperativeIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperativeId
            End Get
        End Property
        
    End Class
    
End Class
