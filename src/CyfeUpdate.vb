Option Strict On

Imports RestSharp
Imports System.Data.SqlClient

''' <summary>
''' Sends one dashboard data point for each leaver end date that has not yet been sent.
''' </summary>
Public Class CyfeUpdate
    Dim connectionString As String
    Public Sub New(ByVal connect As String)
        connectionString = connect
    End Sub

    Public Sub Update(ByVal url As String, ByVal description As String)
        If String.IsNullOrEmpty(url) Then Return
        If String.IsNullOrEmpty(description) Then description = "Leavers"


        Dim dta As New DataTable
        Dim dates As New List(Of Date)
        Dim ids As New List(Of String)
        ' Get data from database
        Using dbConnection1 As New SqlConnection(connectionString)
            dbConnection1.Open()
            Try

                ' Get current contacts
                Dim selectStr As String = "Select ContractId, SentToDashBoard, EndDate From Contracts2 " & _
                                          "Where EndDate>= '{0}T00:00:00' AND EndDate<= '{1}T23:59:59'"

                ' Covers contracts ending from three days ago through the end of today, so a
                ' contract missed by one run is still picked up by a later run in that window.
                Dim da As New SqlDataAdapter(String.Format(selectStr, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"), Date.Today.ToString("yyyy-MM-dd")), dbConnection1)
                da.MissingSchemaAction = MissingSchemaAction.Add
                da.Fill(dta)
                da.Dispose()
                If dta.Rows.Count = 0 Then
                    Return
                End If

                ' Get dates of leaving staff
                For Each drow As DataRow In dta.Rows
                    ' Is this already sent to dashboard?
                    If drow.IsNull("SentToDashBoard") Then drow("SentToDashBoard") = False
                    If CBool(drow("SentToDashBoard")) = False Then
                        ' Add date to table
                        dates.Add(CDate(drow("EndDate")))
                        ' Flag for record is set once its date is posted
                        ids.Add(drow("ContractId").ToString)
                    End If
                Next

            Catch ex As Exception
                EventLog1.WriteEntry("Cyfe Data error " & ex.ToString)
                ' No flags are written here, and the dates collected so far are not posted.
                Return
            End Try
            dbConnection1.Close()

        End Using

        If dates.Count = 0 Then Return
        ' Compose the dashboard string
        Dim sbuild As New Text.StringBuilder
        Try
            For i As Integer = 0 To dates.Count - 1
                Dim _dt As Date = dates(i)
                ' Clear stringbuilder
                sbuild.Clear()
                ' Each '!' becomes a quote, giving {"data":[{"Date":"yyyyMMdd","Leavers": "1"}]}
                ' with the default description. Each date is posted separately with a count of 1.
                sbuild.Append("{!data!:[{!Date!:")
                sbuild.Append("!" & _dt.ToString("yyyyMMdd") & "!,")
                sbuild.Append("!XXX!: !1!}]}")
                Dim strPayload As String = sbuild.ToString.Replace("!", ControlChars.Quote).Replace("XXX", description)
                ' Send to dashboard
                Dim client As New RestClient(url)
                Dim request = New RestRequest(Method.POST)
                request.AddParameter("application/json", strPayload, ParameterType.RequestBody)
                Dim response As IRestResponse = client.Execute(request)
                ' A post counts as successful only if the response body contains "data pushed", in
                ' any case. The first failure stops the remaining dates, which stay
                ' unflagged.
                If response.Content.ToLower.Contains("data pushed") = False Then
                    ' log error
                    EventLog1.WriteEntry("Cyfe error response " & response.Content)
                    Return
                End If
                ' Set flag for record
                Using flagConnection As New SqlConnection(connectionString)
                    flagConnection.Open()
                    Using flagCommand As New SqlCommand("Update Contracts2 Set SentToDashBoard = 'true' Where ContractId = @ContractId", flagConnection)
                        flagCommand.Parameters.AddWithValue("@ContractId", ids(i))
                        flagCommand.ExecuteNonQuery()
                    End Using
                End Using
            Next
        Catch ex As Exception
            EventLog1.WriteEntry("Cyfe Update error " & ex.ToString)
        End Try

    End Sub
End Class
