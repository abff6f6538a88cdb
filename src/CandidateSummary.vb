''' <summary>
''' A candidate's summary, sent as JSON by Service1.FTPCandidateDetails.
''' </summary>
Public Class CandidateSummary
    Property Id As String
    Property JobTitle As String
    Property Location As String
    Property Service As String
    Property YearQualified As String
    Property Seeking As String
    Property Skills As New List(Of String)
End Class
