''' <summary>
''' Checks the free space on the drive holding RRdata.dataDrive against a threshold taken from the
''' first Services row with ServiceType 49. When space falls below it, sends an alert email using
''' that same row's mail settings. DiskCheck finds the row and the drive and calls SendEmail; both
''' log their own errors rather than throwing.
''' </summary>
Public Class DiskSpaceCheck
    Public Sub DiskCheck()
        Try
            Dim servRows() As DataRow = RRdata.dsClientData.Tables("Services").Select("ServiceType=49")
            ' No matching service row means no check is made.
            If servRows.Length = 0 Then Exit Sub
            Dim servRow As DataRow = servRows(0)
            ' UsersLicenced is read as gibibytes: 1073741824 is 2^30 bytes, so 5 gives 5368709120
            ' bytes. CInt runs first, so the stored value must fit an Integer.
            Dim minimumFreeSpace As Long = CInt(servRow("UsersLicenced")) * 1073741824L
            ' Compared lower-case with DriveInfo.Name, such as "c:\" (under Mono the mount point "/").
            Dim checkDrive As Object = IO.Path.GetPathRoot(RRdata.dataDrive).ToLower
            For Each drive As IO.DriveInfo In System.IO.DriveInfo.GetDrives
                If Object.Equals(drive.Name.ToLower, checkDrive) Then
                    If drive.AvailableFreeSpace < minimumFreeSpace Then SendEmail(servRow)
                    ' Only the first drive whose name matches is checked; if none matches, no
                    ' alert is sent.
                    Exit For
                End If
            Next
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Disk Space Check error " & ex.ToString)
        End Try
    End Sub

    Private Sub SendEmail(ByRef dr As DataRow)
        Dim mailMessage As System.Net.Mail.MailMessage = Nothing
        Dim mailClient As System.Net.Mail.SmtpClient = Nothing
        Try
            mailMessage = New System.Net.Mail.MailMessage()
            mailMessage.From = New System.Net.Mail.MailAddress("alerts@mailer.example")
            mailMessage.Subject = String.Format("Disk space low on server {0}", System.Environment.MachineName)
            mailMessage.IsBodyHtml = False
            mailMessage.Body = ""
            ' The row's columns are reused: Description is the recipient, ConnectionString the
            ' SMTP host on port 25, and LogonName and Password the credentials.
            mailMessage.To.Add(New System.Net.Mail.MailAddress(dr("Description").ToString))
            mailClient = New System.Net.Mail.SmtpClient(dr("ConnectionString").ToString, 25)
            mailClient.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
            mailClient.UseDefaultCredentials = False
            mailClient.Credentials = New System.Net.NetworkCredential(dr("LogonName").ToString, dr("Password").ToString)
            mailClient.Send(mailMessage)
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("Disk Space Check emailing error " & ex.ToString)
        Finally
            ' The null-conditional Dispose also covers a failure before either object was created.
            mailMessage?.Dispose()
            mailClient?.Dispose()
        End Try
    End Sub
End Class
