''' <summary>
''' Bank details exchanged as queue JSON; BankDetailsId comes first, as the importer routes on it.
''' </summary>
Public Class BankingItem
    Property BankDetailsId As String
    Property BankName As String
    Property BankAddr1 As String
    Property BankAddr2 As String
    Property BankAddr3 As String
    Property BankPostCode As String
    Property SortCode As String
    Property AccountName As String
    Property AccountNo As String
    Property RollNo As String
    Property CISNo As String
    Property SwiftAddress As String
    Property UTRPersonal As String
    Property UTRCompany As String
    Property TaxStatus As String
End Class
