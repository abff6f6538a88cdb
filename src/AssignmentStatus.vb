Public Class AssignmentStatus
    Private connectString As String

    Public Sub New(connectString As String)
        Me.connectString = connectString
    End Sub

    Public Sub SetCandidateStatus()
    End Sub
End Class
