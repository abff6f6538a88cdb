Option Strict Off
Option Explicit On

Partial Public Class SelreBex2DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of UsersRow)
        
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
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnFinishDate As Global.System.Data.DataColumn
        
        Private columnSalesTarget As Global.System.Data.DataColumn
        
        Private columnDonkyUserId As Global.System.Data.DataColumn
        
        Private columnAllowGDPRDeletes As Global.System.Data.DataColumn
        
        Private columnSendNewsStatus As Global.System.Data.DataColumn
        
        Private columnNewsEmailAddress As Global.System.Data.DataColumn
        
        Private columnOfficeTel As Global.System.Data.DataColumn
        
        Private columnOfficeDDI As Global.System.Data.DataColumn
        
        Private columnMobileTel As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AllowGDPRDeletesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowGDPRDeletes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SendNewsStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendNewsStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NewsEmailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewsEmailAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OfficeTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOfficeTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OfficeDDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOfficeDDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MobileTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobileTel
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As UsersRow
            Get
                Return CType(Me.Rows(index),UsersRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event UsersRowChanging As UsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event UsersRowChanged As UsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event UsersRowDeleting As UsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event UsersRowDeleted As UsersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddUsersRow(ByVal row As UsersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddUsersRow( _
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
                    ByVal Suspended As Boolean,  _
                    ByVal StartDate As Date,  _
                    ByVal FinishDate As Date,  _
                    ByVal SalesTarget As Integer,  _
                    ByVal DonkyUserId As String,  _
                    ByVal AllowGDPRDeletes As Boolean,  _
                    ByVal SendNewsStatus As Integer,  _
                    ByVal NewsEmailAddress As String,  _
                    ByVal OfficeTel As String,  _
                    ByVal OfficeDDI As String,  _
                    ByVal MobileTel As String) As UsersRow
            Dim rowUsersRow As UsersRow = CType(Me.NewRow,UsersRow)
            Dim columnValuesArray() As Object = New Object() {UserId, UserName, Password, ShortUser, BackColour, ForeColour, Email, UIStyle, SiteName, Entered, AllowDelete, AllowExport, AllowMenuAccess, SalesCallsTarget, Manager, DefaultSector, DefaultSegment, Lastupdate, AllowBulkEmail, TeamId, Country, Office, UserStatus, AllowRestrictedAccess, CanSetRestrictedStatus, SignaturesOnServer, RSClientVersion, WebSiteUsername, WebSitePassword, UserJobTitle, Suspended, StartDate, FinishDate, SalesTarget, DonkyUserId, AllowGDPRDeletes, SendNewsStatus, NewsEmailAddress, OfficeTel, OfficeDDI, MobileTel}
            rowUsersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsersRow)
            Return rowUsersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByUserId(ByVal UserId As String) As UsersRow
            Return CType(Me.Rows.Find(New Object() {UserId}),UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UsersDataTable = CType(MyBase.Clone,UsersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UsersDataTable()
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
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnFinishDate = MyBase.Columns("FinishDate")
            Me.columnSalesTarget = MyBase.Columns("SalesTarget")
            Me.columnDonkyUserId = MyBase.Columns("DonkyUserId")
            Me.columnAllowGDPRDeletes = MyBase.Columns("AllowGDPRDeletes")
            Me.columnSendNewsStatus = MyBase.Columns("SendNewsStatus")
            Me.columnNewsEmailAddress = MyBase.Columns("NewsEmailAddress")
            Me.columnOfficeTel = MyBase.Columns("OfficeTel")
            Me.columnOfficeDDI = MyBase.Columns("OfficeDDI")
            Me.columnMobileTel = MyBase.Columns("MobileTel")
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
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnFinishDate = New Global.System.Data.DataColumn("FinishDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishDate)
            Me.columnSalesTarget = New Global.System.Data.DataColumn("SalesTarget", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesTarget)
            Me.columnDonkyUserId = New Global.System.Data.DataColumn("DonkyUserId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDonkyUserId)
            Me.columnAllowGDPRDeletes = New Global.System.Data.DataColumn("AllowGDPRDeletes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowGDPRDeletes)
            Me.columnSendNewsStatus = New Global.System.Data.DataColumn("SendNewsStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendNewsStatus)
            Me.columnNewsEmailAddress = New Global.System.Data.DataColumn("NewsEmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewsEmailAddress)
            Me.columnOfficeTel = New Global.System.Data.DataColumn("OfficeTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfficeTel)
            Me.columnOfficeDDI = New Global.System.Data.DataColumn("OfficeDDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfficeDDI)
            Me.columnMobileTel = New Global.System.Data.DataColumn("MobileTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobileTel)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUserId}, true))
            Me.columnUserId.AllowDBNull = false
            Me.columnUserId.Unique = true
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
            Me.columnDonkyUserId.MaxLength = 50
            Me.columnNewsEmailAddress.MaxLength = 200
            Me.columnOfficeTel.MaxLength = 100
            Me.columnOfficeDDI.MaxLength = 100
            Me.columnMobileTel.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewUsersRow() As UsersRow
            Return CType(Me.NewRow,UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UsersRowChangedEvent) Is Nothing) Then
                RaiseEvent UsersRowChanged(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UsersRowChangingEvent) Is Nothing) Then
                RaiseEvent UsersRowChanging(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UsersRowDeletedEvent) Is Nothing) Then
                RaiseEvent UsersRowDeleted(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UsersRowDeletingEvent) Is Nothing) Then
                RaiseEvent UsersRowDeleting(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveUsersRow(ByVal row As UsersRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
