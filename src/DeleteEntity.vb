' Deletes an entity and its dependent rows across many tables, all keyed by one id, and records
' the deletion in the Journal. PerformDeletes runs deletes specific to ItemType, then a common set
' for every type, through one command whose @Id parameter is shared by every statement. It returns
' a DeleteRecord carrying the contact's name and email when the item is a contact.
' SetValueInJournal takes that record, sets the matching Event 43 journal row's Value to 2 and
' inserts an Event 44 entry. DeleteRecord is a plain holder passed between the two.
Imports System.Data.SqlClient

Public Class DeleteEntity
    Private connectionString As String

    ''' <summary>
    ''' Setting Value to 2 takes the entity out of the Event=43 AND Value=1 queries in
    ''' DeleteAttachments.
    ''' </summary>
    Private sqlSetValue As String = "Update Journal Set Value=2 Where Event=43 AND EntityId=@Id"

    Private sqlItems As String = "Select DisplayName, Email From Contacts Where ContactId=@Id"

    Public Sub New(connect As String)
        connectionString = connect
    End Sub

    ''' <summary>
    ''' An ItemType other than the three listed skips the specific deletes but still runs the common
    ''' ones. Returns Deleted False, with nothing removed, for a contact that is not found, and
    ''' Nothing on error. The statements run one by one with no transaction, so an error partway
    ''' through leaves the earlier deletes in place.
    ''' </summary>
    Public Function PerformDeletes(ItemType As String, Id As String) As DeleteRecord
        Dim delRec As New DeleteRecord(Id)

        Using sqlconnection As New SqlConnection(connectionString)
            sqlconnection.Open()
            Dim command As SqlCommand = New SqlCommand("", sqlconnection)
            ' Added once; every CommandText below reuses this parameter.
            command.Parameters.AddWithValue("@Id", If(Id, ""))
            Try
                Select Case ItemType
                    Case "Contacts"
                        Dim Reader As SqlDataReader = Nothing
                        command.CommandText = sqlItems
                        Reader = command.ExecuteReader()
                        ' Contact not found: returns before any delete runs.
                        If Not Reader.HasRows Then
                            delRec.Deleted = False
                            Return delRec
                        End If
                        ' Name and email are captured before the row is deleted so they can be
                        ' journaled afterwards.
                        Reader.Read()
                        delRec.Name = Reader("DisplayName").ToString
                        delRec.Email = Reader("Email").ToString
                        ' The reader must be closed before ExecuteNonQuery can run on the same
                        ' connection.
                        Reader.Close()
                        Reader.Dispose()
                        command.CommandText = "Delete FROM Contacts WHERE ContactId = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM Candidates WHERE ContactId = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM BankDetails WHERE BankDetailsId = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM CandidateRefs WHERE RefsId = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM Interviews WHERE (CandidateId = @Id OR ClientId = @Id)"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM CandidatesList2 WHERE ContactId = @Id "
                        command.ExecuteNonQuery()
                    Case "Companies"
                        command.CommandText = "Delete FROM Companies WHERE CompanyId = @Id"
                        command.ExecuteNonQuery()
                    Case "Vacancies"
                        command.CommandText = "Delete FROM Vacancies WHERE JobNumber = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM Interviews WHERE VacancyId = @Id"
                        command.ExecuteNonQuery()
                        command.CommandText = "Delete FROM CandidatesList2 WHERE JobNumber = @Id "
                        command.ExecuteNonQuery()
                End Select
                ' Common deletes run for every ItemType, matching the same id against different
                ' column names per table.
                command.CommandText = "Delete FROM LogItems WHERE ItemId = @Id"
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM Attachments WHERE Id = @Id"
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM Addresses WHERE ContactId = @Id"
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM Desktop WHERE Ref = @Id"
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM Notes WHERE ContactId = @Id "
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM SkillInstances WHERE ObjectId = @Id "
                command.ExecuteNonQuery()

                command.CommandText = "Delete FROM HotLists WHERE ObjectId = @Id "
                command.ExecuteNonQuery()

                sqlconnection.Close()
                command.Dispose()
                RRdata.EventLog1.WriteEntry("Item Deleted " & ItemType & "  " & Id & " " & delRec.Name)
                delRec.Deleted = True
                Return delRec

            Catch ex As Exception
                sqlconnection.Close()
                RRdata.EventLog1.WriteEntry("DeleteItem " & ex.ToString)
                Return Nothing
            End Try

        End Using

    End Function

    Public Sub SetValueInJournal(delRec As DeleteRecord)
        Dim sqlJournalInsert As String = "Insert Into Journal (EventId, EventDate, Event, Username, Text, EntityId, Name ) Values (@EventId,@EventDate,44,'Admin',@Text,@EntityId,@Name )"
        Try

            Using sqlconnection As New SqlConnection(connectionString)
                sqlconnection.Open()
                Dim command As SqlCommand = New SqlCommand("", sqlconnection)
                command.Parameters.AddWithValue("@Id", If(delRec.Id, ""))
                command.CommandText = sqlSetValue
                command.ExecuteNonQuery()
                command.Parameters.AddWithValue("@EventId", If(delRec.EventId, ""))
                command.Parameters.AddWithValue("@EventDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm"))
                command.Parameters.AddWithValue("@Text", If(delRec.Email, ""))
                ' Each "Q" in the id is stored as "/": for example "12Q3" becomes "12/3". A
                ' Nothing Id throws here, and the catch logs it after the Value update has already
                ' run.
                command.Parameters.AddWithValue("@EntityId", delRec.Id.Replace("Q", "/"))
                command.Parameters.AddWithValue("@Name", If(delRec.Name, ""))
                command.CommandText = sqlJournalInsert
                command.ExecuteNonQuery()
                sqlconnection.Close()
                command.Dispose()
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SetValueInJournal " & ex.ToString)
        End Try
    End Sub

End Class

''' <summary>
''' Carries one deletion's id, the contact name and email, the outcome and the journal event id
''' between PerformDeletes and SetValueInJournal; Deleted starts False, and only Id is set by the
''' constructor.
''' </summary>
Public Class DeleteRecord
    Private _Id As String
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal Value As String)
            _Id = Value
        End Set
    End Property
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Private _Email As String
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal Value As String)
            _Email = Value
        End Set
    End Property

    Private _Deleted As Boolean = False
    Public Property Deleted() As Boolean
        Get
            Return _Deleted
        End Get
        Set(ByVal Value As Boolean)
            _Deleted = Value
        End Set
    End Property

    Private _EventId As String
    Public Property EventId() As String
        Get
            Return _EventId
        End Get
        Set(ByVal Value As String)
            _EventId = Value
        End Set
    End Property

    Public Sub New(Id1 As String)
        Id = Id1
    End Sub
End Class
