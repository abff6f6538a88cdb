''' <summary>
''' Holds one contact's details as plain read-write properties over private fields, with no checks
''' or conversion. Every string field starts as an empty string, so a property that was never set
''' reads as "" rather than Nothing, and IsNew starts False. Setters store whatever they are given,
''' including Nothing, so after such a set the getter returns Nothing.
''' </summary>
Public Class Candidate

    ''' <summary>
    ''' Each backing field is named after its property with a 1 added, except the address fields,
    ''' which are address1 to address3 and back AddressLine1 to AddressLine3.
    ''' </summary>
    Private ContactId1 As String = ""
    Private FirstName1 As String = ""
    Private LastName1 As String = ""
    Private DisplayName1 As String = ""
    Private JobTitle1 As String = ""
    ''' <summary>
    ''' Birthday is held as text. Nothing here parses or checks a date format, so any string is
    ''' accepted and returned unchanged.
    ''' </summary>
    Private birthDay1 As String = ""
    Private email1 As String = ""

    ''' <summary>
    ''' The four telephone numbers are separate strings with no shared format or fallback between
    ''' them, so a caller wanting any number must check each one.
    ''' </summary>
    Private workTel1 As String = ""
    Private directTel1 As String = ""
    Private homeTel1 As String = ""
    Private mobileTel1 As String = ""

    ''' <summary>
    ''' address1 is only the first address line. City, County, Country and Postcode are stored apart
    ''' from the three lines.
    ''' </summary>
    Private address1 As String = ""
    Private address2 As String = ""
    Private address3 As String = ""
    Private City1 As String = ""
    Private County1 As String = ""
    Private Country1 As String = ""
    Private Postcode1 As String = ""
    Private notes1 As String = ""
    ''' <summary>
    ''' ContactStatus is free text, and nothing in the class limits it to a set of values.
    ''' </summary>
    Private contactStatus1 As String = ""
    ''' <summary>
    ''' CVUrl is stored as given, without checking that it is a valid address.
    ''' </summary>
    Private cvURL1 As String = ""
    ''' <summary>
    ''' isNew1 has no initializer, so it is False until IsNew is set.
    ''' </summary>
    Private isNew1 As Boolean

    ''' <summary>
    ''' ContactId starts empty, so an instance not yet given an id reads "" here rather than
    ''' Nothing.
    ''' </summary>
    Public Property ContactId() As String
        Get
            Return ContactId1
        End Get
        Set(ByVal value As String)
            ContactId1 = value
        End Set
    End Property
 
    Public Property JobTitle() As String
        Get
            Return JobTitle1
        End Get
        Set(ByVal value As String)
            JobTitle1 = value
        End Set
    End Property

    Public Property Birthday() As String
        Get
            Return birthDay1
        End Get
        Set(ByVal value As String)
            birthDay1 = value
        End Set
    End Property

    Public Property ContactStatus() As String
        Get
            Return contactStatus1
        End Get
        Set(ByVal value As String)
            contactStatus1 = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return notes1
        End Get
        Set(ByVal value As String)
            notes1 = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return email1
        End Get
        Set(ByVal value As String)
            email1 = value
        End Set
    End Property

    Public Property AddressLine1() As String
        Get
            Return address1
        End Get
        Set(ByVal value As String)
            address1 = value
        End Set
    End Property

    Public Property AddressLine2() As String
        Get
            Return address2
        End Get
        Set(ByVal value As String)
            address2 = value
        End Set
    End Property

    Public Property AddressLine3() As String
        Get
            Return address3
        End Get
        Set(ByVal value As String)
            address3 = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return City1
        End Get
        Set(ByVal value As String)
            City1 = value
        End Set
    End Property

    Public Property County() As String
        Get
            Return County1
        End Get
        Set(ByVal value As String)
            County1 = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Country1
        End Get
        Set(ByVal value As String)
            Country1 = value
        End Set
    End Property

    Public Property Postcode() As String
        Get
            Return Postcode1
        End Get
        Set(ByVal value As String)
            Postcode1 = value
        End Set
    End Property

    Public Property WorkTel() As String
        Get
            Return workTel1
        End Get
        Set(ByVal value As String)
            workTel1 = value
        End Set
    End Property

    Public Property DirectTel() As String
        Get
            Return directTel1
        End Get
        Set(ByVal value As String)
            directTel1 = value
        End Set
    End Property

    Public Property HomeTel() As String
        Get
            Return homeTel1
        End Get
        Set(ByVal value As String)
            homeTel1 = value
        End Set
    End Property

    Public Property MobileTel() As String
        Get
            Return mobileTel1
        End Get
        Set(ByVal value As String)
            mobileTel1 = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return FirstName1
        End Get
        Set(ByVal value As String)
            FirstName1 = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return LastName1
        End Get
        Set(ByVal value As String)
            LastName1 = value
        End Set
    End Property

    ''' <summary>
    ''' DisplayName is stored on its own and is not built from FirstName and LastName, so changing
    ''' those leaves it unchanged.
    ''' </summary>
    Public Property DisplayName() As String
        Get
            Return DisplayName1
        End Get
        Set(ByVal value As String)
            DisplayName1 = value
        End Set
    End Property

    Public Property CVUrl() As String
        Get
            Return cvURL1
        End Get
        Set(ByVal value As String)
            cvURL1 = value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return isNew1
        End Get

        Set(ByVal value As Boolean)
            isNew1 = value
        End Set
    End Property

End Class
