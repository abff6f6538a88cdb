''' <summary>
''' Holds one contact's personal, company, phone, address, location and employment details as public
''' auto-implemented properties with no behaviour or validation, so any value assigned is kept as
''' given.
''' </summary>
Public Class ContactEx
    Property ContactId As String
    Property Descriptor As Integer
    Property Username As String
    Property FirstName As String
    Property LastName As String
    Property DisplayName As String
    Property Type As String
    Property Title As String
    Property JobTitle As String
    Property Company As String
    Property Department As String
    Property Email As String
    Property DirectTel As String
    Property WorkTel As String
    Property MobileTel As String
    Property HomeTel As String
    Property Address1 As String
    Property Address2 As String
    Property Address3 As String
    Property City As String
    Property County As String
    Property Postcode As String
    Property Comments As String
    Property ContactStatus As String
    Property Location As String
    Property SubLocation As String
    ''' <summary>
    ''' Decimal coordinates start at zero when unset, so a zero position cannot be told apart from a
    ''' missing one.
    ''' </summary>
    Property Longitude As Decimal
    Property Latitude As Decimal
    ''' <summary>
    ''' This explicit zero matches the Integer default, so an unset value and an assigned zero look
    ''' the same.
    ''' </summary>
    Property CandidateRef As Integer = 0
    Property ImportKey As String
    Property Discipline As String
    Property AlsoKnownAs As String
    Property CurrentSalary As Integer = 0
    Property TelTemplate As String
    Property MobileTelTemplate As String
    Property HomeTelTemplate As String
    Property Newsletter As Boolean
    Property GDPRStatus As String
    ''' <summary>
    ''' An unassigned Date holds Date.MinValue rather than Nothing, so a missing date must be
    ''' detected by that value.
    ''' </summary>
    Property DoB As Date
    Property NINumber As String
    Property Nationality As String
    Property Nationality2 As String
    Property PayRollNo As String
    Property WorkPermitRequired As Boolean
    Property HasWorkPermit As Boolean
    Property RegDate As Date
    Property ContactSource As String
    Property Sector As String
End Class
