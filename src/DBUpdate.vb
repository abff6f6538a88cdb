' Brings a SQL Server database's structure in line with column definitions read from XSD schema
' files, all work being done from the constructor. It first loads the live column catalogue into
' dt and runs DBCheck's fixed repairs and data updates, reloading the catalogue if DBCheck changed
' a column type. It then reads one XSD from the program folder, or else every file in
' RRdata.RSFolder\DBUpdates\, into dbSchema. For each one, ScanSchema creates missing tables, adds
' missing columns and widens short nvarchar columns. Every statement runs through SendSQL on its
' own connection, and errors are written to the event log rather than thrown to the caller.
Option Strict Off
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Public Class DBUpdate
    ''' <summary>
    ''' Snapshot of information_schema.Columns, one row per database column; DBCheck and ScanSchema
    ''' query it with DataTable.Select, so GetDBSchema must fill it first, and it is not refreshed
    ''' while ScanSchema issues its ALTERs.
    ''' </summary>
    Dim dt As DataTable
    Dim dbSchema As DataSet
    ''' <summary>
    ''' Names of tables created during this run. Because dt is not reloaded after a Create Table,
    ''' this list is what sends the second and later columns of a new table to the Alter Table
    ''' branch instead of another Create Table; it carries over between update files.
    ''' </summary>
    Dim tablesAdded As New ArrayList
    Public Sub New()
        Try
            GetDBSchema()
            ' Reload only when DBCheck altered a column type, so ScanSchema compares against the
            ' new types and lengths.
            If DBCheck() Then
                GetDBSchema()
            End If
            ' An .xsd in the program folder takes priority; the DBUpdates folder is read only when
            ' none is found there, and every file in it is treated as a schema whatever its
            ' extension.
            Dim UpdateFile As String = GetUpdateFile()
            If UpdateFile = "" Then
                If Directory.Exists(RRdata.RSFolder & "DBUpdates\") Then
                    Dim updateFiles As String() = Directory.GetFiles(RRdata.RSFolder & "DBUpdates\")
                    If updateFiles.Length = 0 Then
                        Exit Sub
                    End If
                    For Each UpdateFile In updateFiles
                        ' A fresh DataSet per file keeps tables from an earlier file from being
                        ' scanned again.
                        If dbSchema IsNot Nothing Then dbSchema.Dispose()
                        dbSchema = New DataSet
                        RRdata.EventLog1.WriteEntry("DB Update file: " & UpdateFile)
                        dbSchema.ReadXmlSchema(UpdateFile)
                        ScanSchema()
                        ' Deleted even when some statements failed, because ScanSchema and SendSQL
                        ' log instead of throwing; if ReadXmlSchema throws, the outer catch ends
                        ' the loop and this file and any later ones stay on disk.
                        File.Delete(UpdateFile)
                    Next
                End If
            Else
                dbSchema = New DataSet
                RRdata.EventLog1.WriteEntry("DB Update file: " & UpdateFile)
                dbSchema.ReadXmlSchema(UpdateFile)
                ScanSchema()
                File.Delete(UpdateFile)
            End If
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DBUpdate " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' For each schema column, looks it up in dt and takes one of three paths: unknown table,
    ''' create it; unknown column, add it as nullable; existing column, possibly widen it. Columns
    ''' are never dropped, retyped or narrowed here.
    ''' </summary>
    Private Sub ScanSchema()
        Dim col As DataColumn
        Dim rows() As DataRow
        Dim sql As String
        Try

        
        For Each table As DataTable In dbSchema.Tables
            For Each col In table.Columns
                rows = dt.Select(String.Format("Table_Name = '{0}' AND Column_Name = '{1}'", table.TableName, col.ColumnName))
                If rows.Length = 0 Then
                    ' The first column met for a missing table becomes an nvarchar(30) primary key
                    ' whatever its schema type; adding the name to tablesAdded makes the remaining
                    ' columns of that table fall to the Alter Table branch.
                    If dt.Select(String.Format("Table_Name = '{0}' ", table.TableName)).Length = 0 And Not tablesAdded.Contains(table.TableName) Then
                        sql = String.Format("Create Table {0} ({1} nvarchar(30) Primary Key)", table.TableName, col.ColumnName)
                        SendSQL(sql)
                        tablesAdded.Add(table.TableName)
                    Else
                        If col.DataType Is GetType(System.String) Then
                            ' A string column with no length set in the schema reports MaxLength
                            ' -1, and both that and Integer.MaxValue become nvarchar(MAX).
                            If col.MaxLength = Integer.MaxValue OrElse col.MaxLength = -1 Then
                                sql = String.Format("Alter Table {0} Add {1} nvarchar(MAX) Null", table.TableName, col.ColumnName)
                            Else
                                sql = String.Format("Alter Table {0} Add {1} nvarchar({2}) Null", table.TableName, col.ColumnName, col.MaxLength.ToString)
                            End If
                        Else
                            ' Non-string types go through SQLType, so a type it does not list is
                            ' added as nvarchar.
                            sql = String.Format("Alter Table {0} Add {1} {2} Null", table.TableName, col.ColumnName, SQLType(col.DataType.ToString))
                        End If
                        SendSQL(sql)
                    End If
                Else
                        ' Only nvarchar columns that are strings on both sides are considered, and
                        ' only ever made longer.
                        If col.DataType Is GetType(System.String) Then
                            If rows(0)("DATA_TYPE").ToString.ToLower = "nvarchar" Then
                                ' nvarchar(MAX) reports -1 here and is skipped; the
                                ' String-to-Integer assignment relies on Option Strict Off.
                                Dim maxlen As Integer = rows(0)("Character_Maximum_Length").ToString
                                If maxlen <> -1 Then
                                    If maxlen > 0 Then
                                        ' Example: database nvarchar(50) with schema length 100
                                        ' gives nvarchar(100); schema length 30, or -1 (no length
                                        ' set), issues nothing.
                                        If col.MaxLength = Integer.MaxValue Then
                                            sql = String.Format("Alter Table {0} Alter Column {1} nvarchar(MAX)", table.TableName, col.ColumnName)
                                            SendSQL(sql)
                                        ElseIf col.MaxLength > maxlen Then
                                            sql = String.Format("Alter Table {0} Alter Column {1} nvarchar({2})", table.TableName, col.ColumnName, col.MaxLength.ToString)
                                            SendSQL(sql)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                End If
            Next
        Next
        Catch ex As exception
            RRdata.EventLog1.WriteEntry ("DBUpdate/ScanSchema " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces dt with a fresh fill of information_schema.Columns for the connection's database.
    ''' On failure this is only logged, so dt keeps its old contents or stays Nothing; the Select
    ''' calls in DBCheck and ScanSchema then throw and are logged by their own catch blocks.
    ''' </summary>
    Private Sub GetDBSchema()

        Try
            Using connection As New SqlConnection(RRdata.ConnectString)
                connection.Open()
                dt = New DataTable("Tables")
                Dim da As New SqlDataAdapter("Select * FROM information_schema.Columns", connection)
                da.Fill(dt)
                da.Dispose()
                connection.Close()
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DBUpdate/GetDBSchema " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs one statement on its own connection and returns ExecuteNonQuery's count, which is -1
    ''' for DDL. On error it logs the statement and returns 0, so callers carry on with their next
    ''' statement.
    ''' </summary>
    Private Function SendSQL(ByVal cmd As String) As Integer
        Dim rows As Integer = 0
        Try

            Using connection As New SqlConnection(RRdata.ConnectString)
                connection.Open()
                rows = New SqlCommand(cmd, connection).ExecuteNonQuery
                connection.Close()
            End Using
            RRdata.EventLog1.WriteEntry("DBUpdate/Command Sent: " & cmd)
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DBUpdate/Send SQL " & cmd & " " & ex.ToString)
        End Try
        Return rows

    End Function

    ''' <summary>
    ''' Maps the full .NET type name from DataType.ToString to a SQL Server type name, with nvarchar
    ''' for anything not listed.
    ''' </summary>
    Private Function SQLType(ByVal typ As String) As String
        Select Case typ
            Case "System.String"
                Return "nvarchar"
            Case "System.Boolean"
                Return "bit"
            Case "System.DateTime"
                Return "datetime"
            Case "System.Int32"
                Return "int"
            Case "System.Decimal"
                Return "numeric"
            Case Else
                Return "nvarchar"
        End Select
    End Function
    ''' <summary>
    ''' Returns the first .xsd path found in the program folder, or "" when there is none or the
    ''' folder cannot be read.
    ''' </summary>
    Private Function GetUpdateFile() As String
        Try
            For Each fn As String In Directory.GetFiles(RRdata.programFiles & "\EVRORO\JalbeDex2")
                If Path.GetExtension(fn).ToLower = ".xsd" Then
                    Return fn
                End If
            Next
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DBUpdate/GetUpdateFile " & ex.ToString)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Fixed corrections run against the dt snapshot on every start. Returns True when a column
    ''' type was altered, so the caller reloads dt, and also when any step throws. The Users,
    ''' Interviews and Latitude updates run every time and only change rows still matching their
    ''' WHERE clauses.
    ''' </summary>
    Private Function DBCheck() As Boolean
        Dim updateType As Boolean = False
        Try
            Dim rows() As DataRow = dt.Select("Table_Name = 'Candidates' AND Column_Name = 'Bonus'")
            If rows.Length > 0 Then
                If rows(0)("DATA_Type").ToString.ToLower <> "nvarchar" Then
                    Dim sql As String = "Alter Table Candidates Alter Column Bonus nvarchar(100)"
                    SendSQL(sql)
                    RRdata.EventLog1.WriteEntry("Candidate Bonus field to nvarchar")
                    updateType = True
                End If
            End If

            rows = dt.Select("Table_Name = 'Settings' AND Column_Name = 'Id'")
            If rows.Length > 0 Then
                If rows(0)("DATA_Type").ToString.ToLower <> "int" Then
                    Dim sql As String = "Alter Table Settings Alter Column Id int null"
                    SendSQL(sql)
                    RRdata.EventLog1.WriteEntry("Settings Id field to integer")
                    updateType = True
                End If
            End If

            Dim sql2 As String = "Update Users Set UserStatus = 2 Where Username = 'Admin'"
            SendSQL(sql2)

            sql2 = "Update Users Set AllowMenuAccess = 'True' Where Username = 'Admin'"
            SendSQL(sql2)

            rows = dt.Select("Table_Name = 'Interviews' AND Column_Name = 'InterviewerId'")
            Dim upd As Integer = 0
            If rows.Length > 0 Then
                ' Fills InterviewerId from the contact whose DisplayName matches the interview's
                ' Interviewer text, touching only rows where it is still null.
                sql2 = "UPDATE Interviews SET InterviewerId = Contacts.ContactId FROM Contacts INNER JOIN Interviews ON Contacts.DisplayName = Interviews.Interviewer WHERE (Interviews.InterviewerId IS NULL) AND (Descriptor = 1)"
                upd = SendSQL(sql2)
                RRdata.EventLog1.WriteEntry(upd.ToString & " Interviews Updated")
            End If

            rows = dt.Select("Table_Name = 'Contacts' AND Column_Name = 'PrimarySkills'")
            ' rows(0) is read without a length check, so a missing Contacts column throws; the
            ' catch then skips every later statement and returns True.
            Dim criteriaLen As Integer = CInt(rows(0)("Character_Maximum_Length").ToString)
            ' Any length other than 10 is altered, longer ones included: for example, 50 becomes
            ' nvarchar(10).
            If criteriaLen = 10 Then
            Else
                sql2 = "Alter Table Contacts Alter Column PrimarySkills nvarchar(10)"
                SendSQL(sql2)
            End If

            rows = dt.Select("Table_Name = 'Contacts' AND Column_Name = 'HotList'")
            criteriaLen = CInt(rows(0)("Character_Maximum_Length").ToString)
            If criteriaLen = 10 Then
            Else
                sql2 = "Alter Table Contacts Alter Column HotList nvarchar(10)"
                SendSQL(sql2)
            End If

            ' Null latitudes on contacts and companies are set to 0.0.
            sql2 = "Update Contacts Set Latitude = 0.0 Where Latitude is null"
            SendSQL(sql2)

            sql2 = "Update Companies Set Latitude = 0.0 Where Latitude is null"
            SendSQL(sql2)

        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DBCheck Error " & ex.ToString)
            Return True
        End Try

        Return updateType
    End Function
End Class
