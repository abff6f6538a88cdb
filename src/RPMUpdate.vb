' Collects per-user daily activity counts from the database for today and the four days before it,
' and delivers each day as one XML document that is either posted to a URL or written to a file.
' Send reads the configuration row from Services with ServiceType 30 and decides whether a run is
' due. It then loads users with an email address into the shared dtUsers table and calls SendData
' once per day. SendData depends on companyName, url and dtUsers, which only Send fills, so it
' must run after them. Send finally stores today's date as LastBackup, so later calls on the same
' day exit early.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public Class RPMUpdate
    Private connectionString As String
    Private dtUsers As New DataTable
    Private companyName As String
    Private url As String
    Public Sub New(connect As String)
        connectionString = connect
    End Sub
    Public Sub Send()
        Dim dt1 As New DataTable
        Using connection As New SqlConnection(connectionString)
            connection.Open()
            Dim da1 As New SqlDataAdapter("Select * From Services Where ServiceType=30", connection) With {.MissingSchemaAction = MissingSchemaAction.Add}
            da1.Fill(dt1)
            da1.Dispose()
            ' With no ServiceType 30 row there is nothing to send. If several rows match, only the
            ' first is used.
            If dt1.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim lastBackUp As Date
            ' A null LastBackup is treated as yesterday, so the first run ever passes the
            ' once-per-day check below.
            If dt1.Rows(0).IsNull("Lastbackup") Then
                lastBackUp = Today.AddDays(-1)
            Else
                lastBackUp = dt1.Rows(0)("Lastbackup")
            End If
            If lastBackUp >= Today Then
                Exit Sub
            End If
            If dt1.Rows(0).IsNull("BackupTime") Then
                Exit Sub
            End If
            ' Only whole hours are compared. With a BackupTime of 18:45, the run proceeds at any
            ' time from 18:00, because 18 > 18 is false.
            If CDate(dt1.Rows(0)("BackupTime")).TimeOfDay.Hours > Date.Now.TimeOfDay.Hours Then
                Exit Sub
            End If

            companyName = dt1.Rows(0)("Description").ToString
            url = dt1.Rows(0)("ConnectionString").ToString
            Dim da2 As New SqlDataAdapter("Select Username, ShortUser, Email From Users Where Email is not null AND email <> ''", connection) With {.MissingSchemaAction = MissingSchemaAction.Add}
            da2.Fill(dtUsers)
            da2.Dispose()
            ' Five days are processed, today included. For example, a run on the 10th sends the
            ' 6th through the 10th, so a day already delivered on earlier runs is sent again.
            Dim fromDay As Date = Today.AddDays(-4)
            Do While fromDay <= Today
                Dim fromDayInner As Date = fromDay
                SendData(fromDayInner, connection)
                fromDay = fromDay.AddDays(1)
            Loop
            Dim cmd As New SqlCommand("", connection)
            ' Only the date part is stored, which matches the comparison against Today above.
            cmd.CommandText = String.Format("Update Services Set LastBackup = '{0}' Where ServiceType = 30", Date.Now.ToString("yyyy-MM-dd"))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            connection.Close()
        End Using
        RRdata.sendRPMData = False
        RRdata.EventLog1.WriteEntry("RPM data sent")
    End Sub
    ''' <summary>
    ''' Builds and delivers the document for a single day. It uses the open connection passed in by
    ''' Send.
    ''' </summary>
    Private Sub SendData(day As Date, ByRef connection As SqlConnection)
        Dim RCCount As Integer = 0
        Dim RPCount As Integer = 0
        Dim MCCount As Integer = 0
        Dim MPCount As Integer = 0
        Dim CSCount As Integer = 0
        Dim JOCount As Integer = 0
        Dim SOCount As Integer = 0
        Dim PLCount As Integer = 0
        Dim email As String
        Try
            Dim sbXml As New StringBuilder
            sbXml.Append("<records>")
            ' The count is the number of rows in dtUsers, so it can differ from the number of
            ' ANTAL_DATA elements when a user with a whitespace-only email is skipped below.
            sbXml.Append("<count>" & dtUsers.Rows.Count.ToString & "</count>")
            Dim dtMem As New DataTable
            ' A single query loads all of the day's Icon 14 log items with Tag below 6. The four
            ' Tag counts per user are then taken by filtering this table in memory.
            Dim daMem As New SqlDataAdapter(String.Format("Select * From LogItems Where Icon=14 AND TAG <6 AND LogDate >= '{0}T00:00:00' AND LogDate <= '{0}T23:59:59'",
                                                          day.ToString("yyyy-MM-dd")), connection) With {.MissingSchemaAction = MissingSchemaAction.Add}
            daMem.Fill(dtMem)
            daMem.Dispose()
            Dim dv As New DataView(dtMem)
            Dim cmd As New SqlCommand("", connection)
            For Each row As DataRow In dtUsers.Rows
                email = row("Email").ToString
                If Not String.IsNullOrWhiteSpace(email) Then
                    ' Doubling single quotes keeps the RowFilter expression valid when a ShortUser
                    ' contains an apostrophe.
                    Dim shortUser As String = row("ShortUser").ToString.Replace("'", "''")
                    dv.RowFilter = $"Tag=0 AND ShortUser='{shortUser}'"
                    RCCount = dv.Count
                    dv.RowFilter = $"Tag=1 AND ShortUser='{shortUser}'"
                    RPCount = dv.Count
                    dv.RowFilter = $"Tag=3 AND ShortUser='{shortUser}'"
                    MCCount = dv.Count
                    dv.RowFilter = $"Tag=5 AND ShortUser='{shortUser}'"
                    MPCount = dv.Count
                    ' One command is reused for the four counts. The @Username parameter is set
                    ' once per user and stays in place while CommandText changes.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Username", row("Username").ToString)
                    cmd.CommandText = String.Format("SELECT count(*) From Journal Where event=27 AND EventDate >= '{0}T00:00:00' AND eventdate <='{0}T23:59:59' AND Username=@Username",
                                                    day.ToString("yyyy-MM-dd"))
                    CSCount = cmd.ExecuteScalar
                    cmd.CommandText = String.Format("SELECT count(*) From Vacancies Where RegDate >= '{0}T00:00:00' AND RegDate <='{0}T23:59:59' AND Username=@Username",
                                                    day.ToString("yyyy-MM-dd"))
                    JOCount = cmd.ExecuteScalar
                    cmd.CommandText = String.Format("SELECT count(*) From Interviews Where InterviewDate >= '{0}T00:00:00' AND InterviewDate <='{0}T23:59:59' AND Username=@Username",
                                                    day.ToString("yyyy-MM-dd"))
                    SOCount = cmd.ExecuteScalar
                    cmd.CommandText = String.Format("SELECT count(*) From Placements Where DatePlaced >= '{0}T00:00:00' AND DatePlaced <='{0}T23:59:59' AND Username=@Username",
                                                    day.ToString("yyyy-MM-dd"))
                    PLCount = cmd.ExecuteScalar
                    Dim sbXml2 = <ANTAL_DATA>
                                     <location><%= companyName %></location>
                                     <date><%= day.ToString("yyyyMMdd") %></date>
                                     <email_address><%= email %></email_address>
                                     <data_type>METRIC</data_type>
                                     <RC><%= RCCount.ToString %></RC>
                                     <RP><%= RPCount.ToString %></RP>
                                     <MC><%= MCCount.ToString %></MC>
                                     <MP><%= MPCount.ToString %></MP>
                                     <CS><%= CSCount.ToString %></CS>
                                     <JO><%= JOCount.ToString %></JO>
                                     <SO><%= SOCount.ToString %></SO>
                                     <PL><%= PLCount.ToString %></PL>
                                 </ANTAL_DATA>
                    sbXml.Append(sbXml2.ToString)

                End If
            Next
            sbXml.Append("</records>")
            dv.Dispose()
            dtMem.Dispose()
            ' With no URL configured, the document is written to RPM\yyyyMMdd.xml under
            ' RRdata.RSFolder. File.CreateText replaces any existing file for that day.
            If String.IsNullOrWhiteSpace(url) Then
                If Not Directory.Exists(RRdata.RSFolder & "RPM\") Then
                    Directory.CreateDirectory(RRdata.RSFolder & "RPM\")
                End If
                Dim sw7 As StreamWriter = File.CreateText(RRdata.RSFolder & "RPM\" & day.ToString("yyyyMMdd") & ".xml")
                sw7.Write(sbXml.ToString)
                sw7.Flush()
                sw7.Close()
                sw7.Dispose()
            Else
                ' Otherwise the whole document is sent as the body of an HTTP POST to the
                ' configured URL.
                Using webClient = New System.Net.WebClient
                    webClient.UploadString(url, "POST", sbXml.ToString)
                End Using
            End If
        Catch ex As Exception
            ' A failure here is logged and not rethrown, so Send moves on to the next day and
            ' still updates LastBackup.
            RRdata.EventLog1.WriteEntry("RPM SendData:   " & ex.ToString)
        End Try

    End Sub


End Class
