Public Class DiskSpaceCheck
    ''' <summary>
    ''' Alerts when the data drive's free space is below the first ServiceType 49 row's threshold;
    ''' errors are logged, not thrown.
    ''' </summary>
    Public Sub DiskCheck()
        Try
            Dim servRows() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType=49")
            If servRows.Length = 0 Then Exit Sub
            Dim servRow As DataRow = servRows(0)
            ' UsersLicenced counts GiB: 5 gives 5 * 1073741824 = 5368709120 bytes.
            Dim usersLicenced As Long = CInt(servRow("UsersLicenced")) * 1073741824L
            ' Compared lower-case with DriveInfo.Name, such as "c:\" (under Mono the mount point "/").
            Dim checkDrive As Object = IO.Path.GetPathRoot(RRdata.dataDrive).ToLower
            For Each drive As IO.DriveInfo In System.IO.DriveInfo.GetDrives
                If Object.Equals(drive.Name.ToLower, checkDrive) Then
                    If drive.AvailableFreeSpace < usersLicenced Then SendEmail(servRow)
                    Exit For
                End If
            Next
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Disk Space Check error " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Description is the recipient, ConnectionString the SMTP host on port 25.
    ''' </summary>
    Private Sub SendEmail(ByRef dr As DataRow)
        Dim smsMessage As System.Net.Mail.MailMessage = Nothing
        Dim smsClient As System.Net.Mail.SmtpClient = Nothing
        Try
            smsMessage = New System.Net.Mail.MailMessage()
            smsMessage.From = New System.Net.Mail.MailAddress("alerts@mailer.example")
            smsMessage.Subject = String.Format("Disk space low on server {0}", System.Environment.MachineName)
            smsMessage.IsBodyHtml = False
            smsMessage.Body = ""
            smsMessage.To.Add(New System.Net.Mail.MailAddress(dr("Description").ToString))
            smsClient = New System.Net.Mail.SmtpClient(dr("ConnectionString").ToString, 25)
            smsClient.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
            smsClient.UseDefaultCredentials = False
            smsClient.Credentials = New System.Net.NetworkCredential(dr("LogonName").ToString, dr("Password").ToString)
            smsClient.Send(smsMessage)
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Disk Space Check emailing error " & ex.ToString)
        Finally
            ' Either may still be Nothing if setup failed part way.
            smsMessage?.Dispose()
            smsClient?.Dispose()
        End Try
    End Sub
End Class
