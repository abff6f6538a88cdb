' Reads and removes messages from an Amazon SQS queue in EU West 1, one at a time. A caller builds
' it with the queue URL and calls ReadMessage to get at most one message. After handling that
' message, the caller passes its receipt handle to DeleteMessage so the queue stops redelivering
' it, and CloseDown disposes the client at the end. Errors are logged to RRdata.EventLog1 with
' only their message text.
Imports System.Configuration

Imports Amazon.SQS
Imports Amazon.SQS.Model
Imports Microsoft.WindowsAzure.Storage

Public Class GetAvailability

    Private sqs As IAmazonSQS
    Private queueURL As String

    Private appSettings As New AppSettingsReader


    Public Sub New(qURL As String)
        ' There is no Try here, so errors from client creation reach the caller.
        sqs = Amazon.AWSClientFactory.CreateAmazonSQSClient(Amazon.RegionEndpoint.EUWest1)
        queueURL = qURL
    End Sub

    Public Function ReadMessage() As ReceiveMessageResponse
        If String.IsNullOrEmpty(queueURL) Then
        Else
            Try

                Dim receiveMessageRequest As New ReceiveMessageRequest()
                receiveMessageRequest.QueueUrl = queueURL
                ' Only one message is requested per call, so each ReadMessage yields a single
                ' message to process.
                receiveMessageRequest.MaxNumberOfMessages = 1
                Dim receiveMessageResponse = sqs.ReceiveMessage(receiveMessageRequest)

                ' An empty receive returns Nothing, just as a failure or a missing URL does.
                If receiveMessageResponse.Messages.Count = 0 Then Return Nothing

                Return receiveMessageResponse
            Catch ee As Amazon.SQS.AmazonSQSException
                RRdata.EventLog1.WriteEntry("AWS-ReadMessage: " & ee.Message)
            Catch ex As Exception
                RRdata.EventLog1.WriteEntry("AWS-ReadMessage: " & ex.Message)
            End Try

        End If
        Return Nothing

    End Function

    Public Sub DeleteMessage(messageReceiptHandle As String)


        Try
            Dim deleteMessageRequest As DeleteMessageRequest = New DeleteMessageRequest()
            deleteMessageRequest.QueueUrl = queueURL
            ' The handle must come from a received message. If the delete fails, it is only
            ' logged, so the message can be delivered again.
            deleteMessageRequest.ReceiptHandle = messageReceiptHandle
            sqs.DeleteMessage(deleteMessageRequest)

        Catch ee As Amazon.SQS.AmazonSQSException
            RRdata.EventLog1.WriteEntry("AWS-DeleteMessage: " & ee.Message)
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("AWS-DeleteMessage: " & ex.Message)
        End Try

    End Sub

    Public Sub CloseDown()
        If sqs IsNot Nothing Then sqs.Dispose()
    End Sub

End Class
