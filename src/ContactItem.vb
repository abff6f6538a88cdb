''' <summary>
''' Holds one contact's identity, name, work, address and payroll details as plain read-write
''' properties, each backed by its own private field with no validation, conversion or change
''' tracking. Nothing is computed between fields, so any combination of values, including Nothing,
''' is stored and read back unchanged. Property names match column names of the Contacts and
''' Candidates tables that ContactsImportDirect fills, such as FirstName and NINumber.
''' </summary>
Public Class ContactItem
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, until their setter runs.
    ''' </summary>
    Private _ContactId As String
    Private _Descriptor As String
    Private _Username As String
    Private _FirstName As String
    Private _LastName As String
    Private _DisplayName As String
    ''' <summary>
    ''' _Type is the only non-string field, so it reads 0 until set rather than Nothing.
    ''' </summary>
    Private _Type As Integer
    Private _Title As String
    Private _JobTitle As String
    Private _Company As String
    Private _Department As String
    Private _Email As String
    Private _MobileTel As String
    Private _Address1 As String
    Private _Address2 As String
    Private _Address3 As String
    Private _City As String
    Private _County As String
    Private _Postcode As String
    Private _NINumber As String
    Private _Nationality As String
    Private _Nationality2 As String
    Private _PayRollNo As String

    ''' <summary>
    ''' Takes no arguments and sets nothing, so an instance is filled afterwards one property at a
    ''' time.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Stored exactly as given, with no trimming or case change, so any key comparison must do its
    ''' own trimming.
    ''' </summary>
    Public Property ContactId As String
        Get
            Return _ContactId
        End Get
        Set(value As String)
            _ContactId = value
        End Set
    End Property

    Public Property Descriptor As String
        Get
            Return _Descriptor
        End Get
        Set(value As String)
            _Descriptor = value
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

    Public Property FirstName As String
        Get
            Return _FirstName
        End Get
        Set(value As String)
            _FirstName = value
        End Set
    End Property

    Public Property LastName As String
        Get
            Return _LastName
        End Get
        Set(value As String)
            _LastName = value
        End Set
    End Property

    Public Property DisplayName As String
        Get
            Return _DisplayName
        End Get
        Set(value As String)
            _DisplayName = value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted; the class checks no range for it.
    ''' </summary>
    Public Property Type As Integer
        Get
            Return _Type
        End Get
        Set(value As Integer)
            _Type = value
        End Set
    End Property

    Public Property Title As String
        Get
            Return _Title
        End Get
        Set(value As String)
            _Title = value
        End Set
    End Property

    Public Property JobTitle As String
        Get
            Return _JobTitle
        End Get
        Set(value As String)
            _JobTitle = value
        End Set
    End Property

    Public Property Company As String
        Get
            Return _Company
        End Get
        Set(value As String)
            _Company = value
        End Set
    End Property

    Public Property Department As String
        Get
            Return _Department
        End Get
        Set(value As String)
            _Department = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as free text; no address format is checked here.
    ''' </summary>
    Public Property Email As String
        Get
            Return _Email
        End Get
        Set(value As String)
            _Email = value
        End Set
    End Property

    Public Property MobileTel As String
        Get
            Return _MobileTel
        End Get
        Set(value As String)
            _MobileTel = value
        End Set
    End Property

    ''' <summary>
    ''' Address1 to Address3 are independent lines; an empty earlier line is allowed and nothing
    ''' moves later lines up to fill it.
    ''' </summary>
    Public Property Address1 As String
        Get
            Return _Address1
        End Get
        Set(value As String)
            _Address1 = value
        End Set
    End Property

    Public Property Address2 As String
        Get
            Return _Address2
        End Get
        Set(value As String)
            _Address2 = value
        End Set
    End Property

    Public Property Address3 As String
        Get
            Return _Address3
        End Get
        Set(value As String)
            _Address3 = value
        End Set
    End Property

    Public Property City As String
        Get
            Return _City
        End Get
        Set(value As String)
            _City = value
        End Set
    End Property

    Public Property County As String
        Get
            Return _County
        End Get
        Set(value As String)
            _County = value
        End Set
    End Property

    Public Property Postcode As String
        Get
            Return _Postcode
        End Get
        Set(value As String)
            _Postcode = value
        End Set
    End Property

    ''' <summary>
    ''' NINumber, Nationality, Nationality2 and PayRollNo share their names with columns the import
    ''' writes to the Candidates table rather than to Contacts.
    ''' </summary>
    Public Property NINumber As String
        Get
            Return _NINumber
        End Get
        Set(value As String)
            _NINumber = value
        End Set
    End Property

    Public Property Nationality As String
        Get
            Return _Nationality
        End Get
        Set(value As String)
            _Nationality = value
        End Set
    End Property

    ''' <summary>
    ''' Nationality2 is independent of Nationality; setting one never clears or copies the other.
    ''' </summary>
    Public Property Nationality2 As String
        Get
            Return _Nationality2
        End Get
        Set(value As String)
            _Nationality2 = value
        End Set
    End Property

    Public Property PayRollNo As String
        Get
            Return _PayRollNo
        End Get
        Set(value As String)
            _PayRollNo = value
        End Set
    End Property
End Class
