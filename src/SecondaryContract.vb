''' <summary>
''' Holds one secondary rate of a contract. It stores the rate start, the pay and charge rates as
''' Decimal, the shift, the rate interval and a comment, each exposed through a plain property over
''' a private field. The constructor sets the start, rates and shift and blanks the comment.
''' RateInterval stays Nothing until it is assigned, and the start is kept as the given text, not
''' parsed as a date.
''' </summary>
Public Class SecondaryContract

    Sub New(ByVal start As String, ByVal pay As Decimal, ByVal charge As Decimal, ByVal shift As String)

        rateStart1 = start
        payRate1 = pay
        chargeRate1 = charge
        Shift1 = shift

        rateComment1 = ""

    End Sub

    Private rateStart1 As String

    Public Property RateStart() As String
        Get
            Return rateStart1
        End Get
        Set(ByVal Value As String)
            rateStart1 = Value
        End Set
    End Property


    Private payRate1 As Decimal

    Public Property PayRate() As Decimal
        Get
            Return payRate1
        End Get
        Set(ByVal Value As Decimal)
            payRate1 = Value
        End Set
    End Property

    Private chargeRate1 As Decimal

    Public Property ChargeRate() As Decimal
        Get
            Return chargeRate1
        End Get
        Set(ByVal Value As Decimal)
            chargeRate1 = Value
        End Set
    End Property

    Private Shift1 As String

    Public Property Shift() As String
        Get
            Return Shift1
        End Get
        Set(ByVal Value As String)
            Shift1 = Value
        End Set
    End Property

    Private parentContract1 As String


    Private RateInterval1 As String

    Public Property RateInterval() As String
        Get
            Return RateInterval1
        End Get
        Set(ByVal Value As String)
            RateInterval1 = Value
        End Set
    End Property

    Private rateComment1 As String

    Public Property RateComment() As String
        Get
            Return rateComment1
        End Get
        Set(ByVal Value As String)
            rateComment1 = Value
        End Set
    End Property

End Class
