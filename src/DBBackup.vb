''' <summary>
''' Copies the database file into a subfolder named for today's weekday under the folder stored in
''' the Services row with ServiceType 6, then stamps that row's LastBackup. All work runs in the
''' constructor, and any exception is logged and swallowed.
''' </summary>
Public Class DBBackup
    ' Backs up the RS database once a day
    ' The backup folder contains a seperate folder for each day of the week
    ' Eg. C:\MySQL Backup\Monday

    Private backUpFolder As String

    Public Sub New()
        Try
            Dim dtBackup() As DataRow = dsClientData.Tables("Services").Select("ServiceType=6")
            ' With no ServiceType 6 row, no backup is configured and the constructor returns with
            ' backUpFolder left Nothing.
            If dtBackup.Length = 0 Then Exit Sub
            backUpFolder = dtBackup(0).Item("Description").ToString
            If Not String.IsNullOrEmpty(backUpFolder) Then
                If Not backUpFolder.EndsWith("\") Then backUpFolder &= "\"
                ' "C:\Backup" becomes "C:\Backup\Monday", so each weekday's copy replaces the one
                ' from seven days earlier.
                backUpFolder &= Date.Today.DayOfWeek.ToString()
                If Not System.IO.Directory.Exists(backUpFolder) Then System.IO.Directory.CreateDirectory(backUpFolder)

                'Copy Database file.....thats it
                Dim backUpFileName = backUpFolder & "\SelreBex3.sdf"
                ' File.Copy without overwrite throws when the target exists, so the old copy is
                ' removed first.
                If System.IO.File.Exists(backUpFileName) Then
                    System.IO.File.Delete(backUpFileName)
                End If
                System.IO.File.Copy(dataDrive & "Recruitstudio\SelreBex3.sdf", backUpFileName)
                EventLog1.WriteEntry("RS Database copied to backup folder.")

                Using conn As New SqlServerCe.SqlCeConnection(ConnectString)
                    conn.Open()

                    Dim com As New SqlServerCe.SqlCeCommand("", conn)
                    com.CommandText = String.Format("Update Services Set LastBackup = '{0}' Where ServiceType=6", Date.Now.ToString("yyyy-MM-ddTHH:mm:ss"))
                    com.ExecuteNonQuery()

                    conn.Close()
                End Using

            End If
        Catch ex As Exception
            ' LastBackup is only updated after a successful copy, so a failure leaves the previous
            ' timestamp in place.
            EventLog1.WriteEntry("RS Database backup failed.")
        End Try
    End Sub


End Class
