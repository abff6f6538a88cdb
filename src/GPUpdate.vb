' Sends text messages to an Amazon SQS queue in the EU West 1 region, and tags each one with an
' EntityType string attribute. The constructor creates the client and stores the queue URL, and
' SendMessage uses both. CloseDown disposes the client, so it belongs after the last send.
' Failures are logged to RRdata.EventLog1 instead of being thrown, and callers get Nothing.
Imports System.Configuration
Imports Amazon.SQS
Imports Amazon.SQS.Model
Imports Microsoft.Azure
Imports Microsoft.WindowsAzure.Storage.Queue
Imports Microsoft.WindowsAzure.Storage
Imports C = GarteLix.RRconstants

Public Class GPUpdate

    Private sqs As IAmazonSQS
    Private queueURL As String
    Private appSettings As New AppSettingsReader

    Public Sub New(url As String)
        ' If client creation throws, sqs stays Nothing, and every later SendMessage returns
        ' Nothing without trying to send.
        Try
            sqs = Amazon.AWSClientFactory.CreateAmazonSQSClient(Amazon.RegionEndpoint.EUWest1)
            queueURL = url
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Error in New GPUpdate " & ex.ToString)
        End Try
    End Sub

    Public Function SendMessage(text As String, entityType As String) As SendMessageResponse

        ' Null or empty text skips the send and falls through to the final Return Nothing.
        If String.IsNullOrEmpty(text) Then
        Else
            If sqs Is Nothing Then Return Nothing
            Try

                Dim attrib As New MessageAttributeValue()
                attrib.DataType = "String"
                attrib.StringValue = entityType
                Dim sendMessageRequest As New SendMessageRequest()
                sendMessageRequest.MessageAttributes.Add("EntityType", attrib)

                sendMessageRequest.QueueUrl = queueURL
                sendMessageRequest.MessageBody = text
                Dim sendMessageResponse = sqs.SendMessage(sendMessageRequest)

                ' A response without a MessageId counts as not sent, so a non-Nothing result means
                ' SQS accepted the message.
                If String.IsNullOrEmpty(sendMessageResponse.MessageId) Then Return Nothing

                Return sendMessageResponse
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("Error in GP SendMessage " & ex.ToString)
            End Try

        End If
        Return Nothing

    End Function

    Public Sub CloseDown()
        If sqs IsNot Nothing Then sqs.Dispose()
    End Sub

End Class
