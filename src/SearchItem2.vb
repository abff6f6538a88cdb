''' <summary>
''' Describes one search criterion: the field and type it targets, its value and operator, whether
''' it takes part, and a link back to its Search.
''' </summary>
Public Class SearchItem2

    Public Name As String
    Public SearchItemId As Object
    Public SearchId As String
    Public SearchType As String
    Public SearchField As String
    Public Index As Integer
    Public SearchString As String
    Public SearchObject As Search
    Public StringValue As String
    Public Oper As String
    Public HitsCount As String
    Public IncludeInSearch As Boolean
    Public IsNumeric As Boolean
    Public ResultsCount As Integer = -1
    Public CertificateId As String = ""
    Public IncludeClosedVacancies As Boolean

End Class
