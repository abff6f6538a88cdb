''' <summary>
''' Holds one contract's fields as plain read-write properties backed by private fields, with no
''' validation. ContactsImportDirect fills an instance from a queue message's JSON and copies each
''' property into a Contracts2 row. Dates, rates, Payplan and IsExtension are value types, so any
''' the JSON omits keep their defaults rather than Nothing.
''' </summary>
Public Class ContractItem
    ''' <summary>
    ''' ContractId is the Contracts2 key; it is stored untrimmed, and the import trims it only for
    ''' its existence lookup.
    ''' </summary>
    Private _ContractId As String
    Private _CompanyName As String
    ''' <summary>
    ''' StartDate and EndDate are independent; nothing here checks that EndDate follows StartDate.
    ''' </summary>
    Private _StartDate As Date
    Private _EndDate As Date
    Private _Username As String
    ''' <summary>
    ''' Payplan is an Integer stored in the PayPlan column; no range is checked.
    ''' </summary>
    Private _Payplan As Integer
    Private _Description As String
    Private _Notes As String
    Private _ReportTo As String
    Private _Sector As String
    Private _SiteName As String
    Private _SiteReference As String
    ''' <summary>
    ''' ChargeRate and PayRate are Decimal, so amounts keep exact decimal digits with no binary
    ''' rounding, and both read 0 when unset.
    ''' </summary>
    Private _ChargeRate As Decimal
    Private _PayRate As Decimal
    ''' <summary>
    ''' PAYE is text, not a flag, and is passed through unchanged.
    ''' </summary>
    Private _PAYE As String
    ''' <summary>
    ''' IsExtension reads False unless the message sets it.
    ''' </summary>
    Private _IsExtension As Boolean
    Private _Currency As String
    ''' <summary>
    ''' EstimatedValue reads 0 when unset, which the import writes like any other amount.
    ''' </summary>
    Private _EstimatedValue As Decimal
    ''' <summary>
    ''' OperativeId is a plain string; nothing here links it to a contact key.
    ''' </summary>
    Private _OperativeId As String
    ''' <summary>
    ''' RegDate reads Date.MinValue until set.
    ''' </summary>
    Private _RegDate As Date

    Public Property ContractId As String
        Get
            Return _ContractId
        End Get
        Set(value As String)
            _ContractId = value
        End Set
    End Property

    Public Property CompanyName As String
        Get
            Return _CompanyName
        End Get
        Set(value As String)
            _CompanyName = value
        End Set
    End Property

    Public Property StartDate As Date
        Get
            Return _StartDate
        End Get
        Set(value As Date)
            _StartDate = value
        End Set
    End Property

    Public Property EndDate As Date
        Get
            Return _EndDate
        End Get
        Set(value As Date)
            _EndDate = value
        End Set
    End Property

    Public Property Username As String
        Get
            Return _Username
        End Get
        Set(value As String)
            _Username = value
        End Set
    End Property

    Public Property Payplan As Integer
        Get
            Return _Payplan
        End Get
        Set(value As Integer)
            _Payplan = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property

    Public Property Notes As String
        Get
            Return _Notes
        End Get
        Set(value As String)
            _Notes = value
        End Set
    End Property

    Public Property ReportTo As String
        Get
            Return _ReportTo
        End Get
        Set(value As String)
            _ReportTo = value
        End Set
    End Property

    Public Property Sector As String
        Get
            Return _Sector
        End Get
        Set(value As String)
            _Sector = value
        End Set
    End Property

    Public Property SiteName As String
        Get
            Return _SiteName
        End Get
        Set(value As String)
            _SiteName = value
        End Set
    End Property

    Public Property SiteReference As String
        Get
            Return _SiteReference
        End Get
        Set(value As String)
            _SiteReference = value
        End Set
    End Property

    Public Property ChargeRate As Decimal
        Get
            Return _ChargeRate
        End Get
        Set(value As Decimal)
            _ChargeRate = value
        End Set
    End Property

    Public Property PayRate As Decimal
        Get
            Return _PayRate
        End Get
        Set(value As Decimal)
            _PayRate = value
        End Set
    End Property

    Public Property PAYE As String
        Get
            Return _PAYE
        End Get
        Set(value As String)
            _PAYE = value
        End Set
    End Property

    Public Property IsExtension As Boolean
        Get
            Return _IsExtension
        End Get
        Set(value As Boolean)
            _IsExtension = value
        End Set
    End Property

    Public Property Currency As String
        Get
            Return _Currency
        End Get
        Set(value As String)
            _Currency = value
        End Set
    End Property

    Public Property EstimatedValue As Decimal
        Get
            Return _EstimatedValue
        End Get
        Set(value As Decimal)
            _EstimatedValue = value
        End Set
    End Property

    Public Property OperativeId As String
        Get
            Return _OperativeId
        End Get
        Set(value As String)
            _OperativeId = value
        End Set
    End Property

    Public Property RegDate As Date
        Get
            Return _RegDate
        End Get
        Set(value As Date)
            _RegDate = value
        End Set
    End Property
End Class
