''' <summary>
''' One day of an availability message (Service1.UpdateFromMessage).
''' </summary>
Public Class Availability
    Property Name As String
    Property Type As Integer
    Property DateAvail As String
    Property Email As String
End Class
