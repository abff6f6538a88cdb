' When constructed, sets the ContactStatus of contacts with a certification expiring in a recent
' window to the Status of the first Services row whose ServiceType is 31. With no such row it
' changes nothing.
Option Strict On
Imports System.Data.SqlClient

Public Class ClearanceExpiry
    Public Sub New()

        Dim Query As String = "Update Contacts Set ContactStatus=@Status FROM  Contacts INNER JOIN Certifications ON Contacts.ContactId = Certifications.ContactId WHERE (Certifications.ExpiryDate > '{0}T00:00:00') AND (Certifications.ExpiryDate <= '{1}T23:59:59') "

        ' Get status to set from services
        Dim arows() As DataRow = dsClientData.Tables("Services").Select("ServiceType=31")
        If arows.Length = 0 Then Return
        Dim status As String = arows(0)("Status").ToString

        Using DBConnection As New SqlConnection(ConnectString)

            DBConnection.Open()

            Dim dbCommand As New SqlCommand("", DBConnection)

            ' The window runs from after midnight five days ago through the end of today, so an
            ' expiry at exactly that midnight is excluded.
            dbCommand.CommandText = String.Format(Query, Date.Today.AddDays(-5).ToString("yyyy-MM-dd"), Date.Today.ToString("yyyy-MM-dd"))
            dbCommand.Parameters.AddWithValue("@Status", status)
            dbCommand.ExecuteNonQuery()
            dbCommand.Dispose()
            DBConnection.Close()
        End Using

    End Sub

End Class
