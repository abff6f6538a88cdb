Imports System.Net
Imports System.Net.Mail
Imports System.ComponentModel

''' <summary>
''' Holds the mail server, login and sender settings as plain properties. SMTPSetup must run before
''' SendMail, because SendMail copies host, port, delivery method and credentials from the
''' SmtpClient field. Without that call, SendMail hits a null reference, which its Catch writes to
''' the event log.
''' </summary>
Public Class SMTPMailer

    ''' <summary>
    ''' Template client filled in by SMTPSetup. SendMail reads its settings but sends through a
    ''' separate client.
    ''' </summary>
    Dim SmtpClient As SmtpClient
    Dim message As MailMessage

    Private name1 As String
    Private emailAddress1 As String
    Private serverIP1 As String
    Private userName1 As String
    Private password1 As String
    Private site1 As String

    Public Property Site As String
        Get
            Return site1
        End Get
        Set(value As String)
            site1 = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return name1
        End Get
        Set(value As String)
            name1 = value
        End Set
    End Property

    Public Property EmailAddress As String
        Get
            Return emailAddress1
        End Get
        Set(value As String)
            emailAddress1 = value
        End Set
    End Property

    Public Property ServerIP As String
        Get
            Return serverIP1
        End Get
        Set(value As String)
            serverIP1 = value
        End Set
    End Property
    Public Property Username As String
        Get
            Return userName1
        End Get
        Set(value As String)
            userName1 = value
        End Set
    End Property
    Public Property Password As String
        Get
            Return password1
        End Get
        Set(value As String)
            password1 = value
        End Set
    End Property

    Public Sub SMTPSetup()

        ' The port is fixed at 25. Only the host comes from ServerIP.
        SmtpClient = New SmtpClient(ServerIP, 25)
        SmtpClient.DeliveryMethod = SmtpDeliveryMethod.Network
        SmtpClient.UseDefaultCredentials = False
        SmtpClient.Credentials = New NetworkCredential(Username, Password)

    End Sub

    Public Sub SendMail(ByVal msg As String)

        Try

            Dim message = New MailMessage

            ' EmailAddress is both the recipient and the sender, so each alert goes to the
            ' configured mailbox from itself.
            message.To.Add(EmailAddress)

            message.From = New MailAddress(EmailAddress, Name)
            ' Each send gets its own client. A single SmtpClient refuses a second SendAsync while
            ' one is still in progress, so repeated alerts would otherwise fail.
            Dim client = New SmtpClient(SmtpClient.Host, SmtpClient.Port)
            client.DeliveryMethod = SmtpClient.DeliveryMethod
            client.UseDefaultCredentials = False
            client.Credentials = SmtpClient.Credentials
            AddHandler client.SendCompleted, New SendCompletedEventHandler(AddressOf OnSendCompleted)

            message.IsBodyHtml = False
            message.SubjectEncoding = System.Text.Encoding.UTF8
            message.BodyEncoding = System.Text.Encoding.UTF8

            message.Subject = "RS Message Queue length is greater than 100 at " & Site

            message.Body = msg

            ' The message is passed as the user state so OnSendCompleted can dispose it. SendAsync
            ' returns at once, so delivery errors arrive in OnSendCompleted rather than in the
            ' Catch below.
            client.SendAsync(message, message)

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SMTPMailer error: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when an asynchronous send finishes. It detaches itself, logs any error, then disposes
    ''' both the message and the per-send client created in SendMail.
    ''' </summary>
    Private Sub OnSendCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        Dim client = DirectCast(sender, SmtpClient)
        RemoveHandler client.SendCompleted, New SendCompletedEventHandler(AddressOf OnSendCompleted)
        If e.Error IsNot Nothing Then
            RRdata.EventLog1.WriteEntry("SMTPMailer error: " & e.Error.ToString)
        End If
        DirectCast(e.UserState, MailMessage).Dispose()
        client.Dispose()
    End Sub

End Class
