' Finds the entities that Journal rows with Event 43 and Value 1 point at, and deletes the files
' on disk that belong to their attachments. Two queries run in turn on one connection: the first
' collects the entity ids and the second joins Journal to Attachments to get each attachment's
' type and relative path. No database rows are deleted here. Once DeleteEntity.SetValueInJournal
' sets an entity's journal Value to 2, that entity no longer matches either query.
Imports System.Data.SqlClient
Imports System.IO


Public Class DeleteAttachments
    Private connectionString As String

    Public Sub New(connect As String)
        connectionString = connect
    End Sub

    ''' <summary>
    ''' Returns Nothing when no journal row matches or on any error, and otherwise the id list, even
    ''' if no file was removed. Only Refs not starting with "\" and of the listed attachment types
    ''' are deleted, relative to RRdata.RSFolder; per-file errors are ignored so that one failure
    ''' does not stop the rest.
    ''' </summary>
    Public Function DeleteAttachmentRecords() As List(Of String)

        Dim sql As String = "SELECT Journal.EntityId, Attachments.AttachmentType, Attachments.Ref FROM Journal INNER JOIN Attachments ON Journal.EntityId = Attachments.Id  Where Event=43 AND Value=1"
        Dim sqlDeletes As String = "Select EntityId From Journal where Event=43 AND Value=1"
        Dim ids As New List(Of String)
        Dim Reader As SqlDataReader = Nothing


        Try
            Using sqlconnection As New SqlConnection(connectionString)
                sqlconnection.Open()
                Dim command As SqlCommand = New SqlCommand("", sqlconnection)
                command.CommandText = sqlDeletes
                Reader = command.ExecuteReader()
                If Reader.HasRows Then
                    While Reader.Read()
                        ids.Add(Reader("EntityId").ToString)
                    End While
                Else
                    Reader.Close()
                    Return Nothing
                End If
                Reader.Close()
                ' The first reader is closed before the command is reused, because one connection
                ' holds only one open reader.
                command.CommandText = sql
                Reader = command.ExecuteReader()
                If Reader.HasRows Then
                    While Reader.Read()
                        If String.IsNullOrEmpty(Reader("Ref").ToString) = False Then
                            If Reader("Ref").ToString.StartsWith("\") = False Then
                                Select Case CInt(Reader("AttachmentType"))
                                    Case 1, 2, 4, 14, 16, 19, 21, 22, 40, 45, 54, 55, 60, 61, 62
                                        Try
                                            If File.Exists(RRdata.RSFolder & Reader("Ref").ToString) Then
                                                File.Delete(RRdata.RSFolder & Reader("Ref").ToString)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                End Select
                            End If
                        End If
                    End While
                End If
                Reader.Close()
                command.Dispose()
            End Using
            Return ids
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DeleteAttachmentRecords " & ex.ToString)
            Return Nothing
        Finally
            ' Disposes the reader on the error path as well.
            If Reader IsNot Nothing Then Reader.Dispose()
        End Try
    End Function
End Class
