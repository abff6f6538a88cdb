''' <summary>
''' Holds one saved search: the boolean query text that SearchEngine evaluates, its originator, its
''' access level and how its results are combined.
''' </summary>
Public Class Search

    Public Enum SearchState
        Unchanged
        Added
        Updated
        Deleted
    End Enum

    Public Name As String
    Public SearchId As String
    Public SearchTable As String
    Public SearchFor As String
    Public ClearResults As Boolean = True
    Public ResultsOperator As String = "AND"
    Public SearchString As String = ""
    Public DefaultSearchOperator As String = " OR "
    Public IncludePlaced As Boolean = False
    Public ResultsCount As Integer = -1
    Public Access As String = "Private" ' Could be Firm, Team or Private
    Public Originator As String = ""
    Public Description As String = ""
    ''' <summary>
    ''' Stored as an Integer holding a SearchState value, starting at Unchanged.
    ''' </summary>
    Public State As Integer = Search.SearchState.Unchanged
    Public SaveSearch As Boolean = False
    Public TeamCode As String = ""

End Class
