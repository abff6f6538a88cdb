Imports System.IO
Imports System
Imports System.Collections
Imports System.Text
Imports System.Data.SqlClient
Imports System.Windows.Forms
''' <summary>
''' Inherits MarshalByRefObject, so callers in another application domain work with this object by
''' reference. Most methods resolve caller paths through GetFileName into RRdata.RSFolder. When
''' RRdata.sendViaMSMQ is set, writes and deletes are also recorded through CreateSyncAttachment.
''' </summary>
Public Class RSFiles1
    Inherits MarshalByRefObject
    ''' <summary>
    ''' folder is joined to RRdata.RSFolder by plain concatenation, so it must carry its own
    ''' separator. Only bare file names are returned. An empty folder or any error gives Nothing
    ''' rather than an empty list.
    ''' </summary>
    Public Function GetFilesInFolder(ByVal folder As String) As ArrayList
        Dim filenames() As String
        Try
            filenames = System.IO.Directory.GetFiles(RRdata.RSFolder & folder, "*.*")
            If filenames.Length = 0 Then Return Nothing
            Dim dirArray As New ArrayList
            For Each filename As String In filenames
                dirArray.Add(Path.GetFileName(filename))
            Next
            Return dirArray
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetFilesInFolder error " & ex.ToString)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' This returns True only for an exact, case-sensitive match with the fixed id, and in that
    ''' case it also empties the shared RRdata.alClientList. Text is not used.
    ''' </summary>
    Public Function TwitterPost(ByVal Id As String, ByVal Text As String) As Boolean
        'only post if from the operations twitter account
        If String.Equals(Id, "OpsDeskUser") Then
            RRdata.alClientList.Clear()
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' A reference that GetFileName cannot map becomes "", and File.Exists("") is False, so both an
    ''' unmapped reference and an absent file return Nothing.
    ''' </summary>
    Public Function GetFileAsString(ByVal FileRef As String) As String
        Dim sText As StreamReader = Nothing
        Try
            Dim filename As String = GetFileName(FileRef)
            If Not System.IO.File.Exists(filename) Then
                Return Nothing
            End If
            sText = New System.IO.StreamReader(filename)
            Dim fileAsText As String = sText.ReadToEnd()
            sText.Close()
            sText.Dispose()
            Return fileAsText
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetFileAsString error " & ex.ToString)
            If sText IsNot Nothing Then
                sText.Close()
                sText.Dispose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Missing directories are created first. Both writer branches overwrite any existing content.
    ''' On success, a sync record of type Attachment is written with the full mapped path as its
    ''' Ref.
    ''' </summary>
    Public Function SaveStringToFile(ByVal sText As String, ByVal FileRef As String) As Boolean
        Try
            Dim sActual_Filename As String = GetFileName(FileRef)
            If sActual_Filename = "" Then
                Return False
            End If
            'make sure the directory exists
            Dim Directory As String = Path.GetDirectoryName(sActual_Filename)
            If Not System.IO.Directory.Exists(Directory) Then System.IO.Directory.CreateDirectory(Directory)
            Dim objStreamWriter As StreamWriter
            If System.IO.File.Exists(sActual_Filename) Then
                objStreamWriter = New StreamWriter(sActual_Filename)
            Else
                objStreamWriter = File.CreateText(sActual_Filename)
            End If
            Try
                objStreamWriter.Write(sText)
                objStreamWriter.Flush()
            Finally
                objStreamWriter.Close()
                objStreamWriter.Dispose()
            End Try
            If RRdata.sendViaMSMQ Then
                CreateSyncAttachment(MsgType.Attachment, "", sActual_Filename, "", "", "")
            End If
            Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SaveStringToFile error " & ex.ToString)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Unlike the other methods here, failures are shown in a message box and reported as False.
    ''' Content of Nothing also ends up there, through the exception it raises.
    ''' </summary>
    Public Function SaveFile(ByVal FileRef As String, ByVal Content() As Byte) As Boolean
        Dim bDone As Boolean = True
        Dim oWrite As System.IO.FileStream = Nothing
        Dim oWriteBinary As System.IO.BinaryWriter = Nothing
        Try
            Dim sFilename As String = GetFileName(FileRef)
            If sFilename = "" Then
                Return False
            End If
            If File.Exists(sFilename) Then
                File.Delete(sFilename)
            End If
            'test folder exists
            Dim folder As String = Path.GetDirectoryName(sFilename)
            If Not System.IO.Directory.Exists(folder) Then System.IO.Directory.CreateDirectory(folder)
            ' The old file was deleted just above, so OpenOrCreate always starts from an empty
            ' file. Without that delete, shorter content would leave the old file's trailing bytes
            ' in place.
            oWrite = New System.IO.FileStream(sFilename, IO.FileMode.OpenOrCreate)
            oWriteBinary = New System.IO.BinaryWriter(oWrite)
            oWriteBinary.Write(Content, 0, Content.GetLength(0))
            oWriteBinary.Flush()
            If RRdata.sendViaMSMQ Then
                CreateSyncAttachment(MsgType.Attachment, "", sFilename, "", "", "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            bDone = False
        Finally
            If oWriteBinary IsNot Nothing Then oWriteBinary.Close()
            If oWrite IsNot Nothing Then oWrite.Close()
        End Try
        Return bDone
    End Function

    ''' <summary>
    ''' An unmappable reference returns Nothing. A missing file, or a read failure, returns the
    ''' two-byte placeholder array. Otherwise the file's bytes are returned.
    ''' </summary>
    Public Function GetFile(ByVal FileRef As String) As Byte()
        Dim fsRead As System.IO.FileStream = Nothing
        Dim oReaderNew As System.IO.BinaryReader = Nothing
        Dim arrBytes() As Byte = New Byte() {32, 32}
        Try
            Dim sFilename As String = GetFileName(FileRef)
            If sFilename = "" Then Return Nothing
            If Not File.Exists(sFilename) Then
                Return arrBytes
            End If
            fsRead = New System.IO.FileStream(sFilename, IO.FileMode.Open, IO.FileAccess.Read)
            oReaderNew = New System.IO.BinaryReader(fsRead)
            ' A file longer than Integer.MaxValue bytes overflows CInt, and the caller receives
            ' the placeholder array instead.
            Dim iFileLength As Integer = CInt(fsRead.Length)
            arrBytes = oReaderNew.ReadBytes(iFileLength)
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetFile error " & ex.ToString)
        Finally
            If oReaderNew IsNot Nothing Then
                oReaderNew.Close()
                oReaderNew.Dispose()
            End If
            If fsRead IsNot Nothing Then fsRead.Close()
        End Try

        Return arrBytes
    End Function
    ''' <summary>
    ''' Names that GetFileName cannot map resolve to "" and report False.
    ''' </summary>
    Public Function FileExists(ByVal Filename As String) As Boolean
        Try
            If File.Exists(GetFileName(Filename)) Then Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("FileExists error " & ex.ToString)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' File.Delete does not throw when the file is absent, so True and a DeleteAttachment sync
    ''' record are produced even when nothing existed. An unmappable name ("") does throw, and
    ''' returns False.
    ''' </summary>
    Public Function DeleteFile(ByVal Filename As String) As Boolean
        Try
            Dim sFullName As String = GetFileName(Filename)
            System.IO.File.Delete(sFullName)
            If RRdata.sendViaMSMQ Then
                CreateSyncAttachment(MsgType.DeleteAttachment, "", sFullName, "", "", "")
            End If
            Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("DeleteFile error " & ex.ToString)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' The target folder is created if needed. No sync record is written for a move. The CV prefix
    ''' test is case-sensitive and checks the raw Source argument, not the mapped path.
    ''' </summary>
    Public Function MoveFile(ByVal Source As String, ByVal Target As String) As Boolean
        Try

            Dim sTarget As String = GetFileName(Target)
            Dim sFolder As String = Path.GetDirectoryName(sTarget)
            If Not System.IO.Directory.Exists(sFolder) Then System.IO.Directory.CreateDirectory(sFolder)
            System.IO.File.Move(GetFileName(Source), sTarget)
            If Source.StartsWith("CVData") Or Source.StartsWith("Candidate") Then
                ' The shared CV table is cleared and rebuilt from two folders while holding a lock
                ' on RRdata.dtCVs.
                SyncLock RRdata.dtCVs
                    RRdata.dtCVs.Clear()
                    RRdata.ServiceRef.SetUpCVTable(RRdata.RSFolder & "CVDatabase", False)
                    RRdata.ServiceRef.SetUpCVTable(RRdata.RSFolder & "CandidatesCVs", True)
                End SyncLock
            End If
            Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("MoveFile error " & ex.ToString)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Any ".." segment is rejected. After that, the directory part is lowercased and searched for
    ''' fixed fragments in this order, and the first match wins. The original path from that point
    ''' on is appended to RRdata.RSFolder. Example: "D:\Client\NotesText\n1.txt" contains no
    ''' "logdata", but finds "notestext" at index 10, giving RSFolder &amp; "NotesText\n1.txt". A
    ''' fragment that appears only in the file name never matches.
    ''' </summary>
    Private Function GetFileName(ByVal FileName As String) As String
        Try
            If FileName = "" Then Return ""
            For Each sPart As String In FileName.Split("\"c, "/"c)
                If sPart.Trim() = ".." Then Return ""
            Next
            Dim foldername As String = Path.GetDirectoryName(FileName)


            Dim intIndex As Integer = foldername.ToLower.IndexOf("logdata")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("notestext")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If


            intIndex = foldername.ToLower.IndexOf("vacanc")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("cvdata")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("cvsum")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("templ")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("delet")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("candidates")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("customd")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("callcen")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            intIndex = foldername.ToLower.IndexOf("registra")
            If intIndex >= 0 Then
                Return RRdata.RSFolder & FileName.Substring(intIndex)
            End If

            ' This test is case-sensitive, unlike the fragments above, and keeps only the file
            ' name under a fixed subfolder of RRdata.programFiles.
            If foldername.Contains("AddIns") Then
                Return RRdata.programFiles & "\EVRORO\AddIns2\" & Path.GetFileName(FileName)
            End If
        Catch
        End Try
        ' A path with no matching fragment, or one whose Path calls throw, resolves to "". Callers
        ' treat "" as unmappable.
        Return ""

    End Function

    Public Function Ping() As String
        Return "OK"
    End Function
    ''' <summary>
    ''' Selection is a DataTable.Select filter expression. Matching rows are copied into a schema
    ''' clone, so callers never hold rows of the shared table. An invalid filter is logged and gives
    ''' an empty table.
    ''' </summary>
    Public Function GetCVList(ByVal Selection As String) As DataTable
        Dim dtCVList As DataTable = RRdata.dtCVs.Clone()
        Dim drs() As DataRow
        Try
            drs = RRdata.dtCVs.Select(Selection)
            If drs.Length = 0 Then Return dtCVList
            For Each drCV As DataRow In drs
                dtCVList.ImportRow(drCV)
            Next
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetCVList error " & Selection & " " & ex.ToString)
        End Try
        Return dtCVList
    End Function

    ''' <summary>
    ''' If reading the count throws, the function runs past End Try and returns the Integer default,
    ''' 0.
    ''' </summary>
    Public Function GetCVsCount() As Integer
        Try
            Return RRdata.dtCVs.Rows.Count
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Templates are listed under RRdata.RSFolder\Templates\folder. A missing or empty folder gives
    ''' Nothing.
    ''' </summary>
    Public Function GetTemplatesList(ByVal folder As String) As ArrayList
        Dim filenames() As String
        Dim foldername As String = RRdata.RSFolder & "\Templates\" & folder
        Try

            If Not System.IO.Directory.Exists(foldername) Then Return Nothing

            filenames = System.IO.Directory.GetFiles(foldername, "*.*")

            If filenames.Length = 0 Then Return Nothing
            Dim dirArray As New ArrayList
            For Each filename As String In filenames
                dirArray.Add(Path.GetFileName(filename))
            Next
            Return dirArray
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetTemplatesList error " & ex.ToString)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The XML is read with its embedded schema, so column types come back as they were written. A
    ''' missing or unmappable file returns Nothing.
    ''' </summary>
    Public Function GetDataSet(ByVal FileRef As String) As DataSet
        If FileRef = "" Then Return Nothing
        Dim sFilename As String = GetFileName(FileRef)
        Dim dsData As DataSet
        Try
            If Not File.Exists(sFilename) Then Return Nothing
            dsData = New DataSet
            dsData.ReadXml(sFilename, XmlReadMode.ReadSchema)
            Return dsData
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetDataset error " & FileRef & " " & ex.ToString)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The schema is written with the data so GetDataSet can restore it. No directory is created
    ''' and no sync record is written. A missing folder or an unmappable reference is logged and
    ''' returns False.
    ''' </summary>
    Public Function SaveDataSet(ByVal FileRef As String, ByVal ds As DataSet) As Boolean
        Try
            If FileRef = "" Then Return False
            Dim sFilename As String = GetFileName(FileRef)
            ds.WriteXml(sFilename, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("SaveDataset error " & FileRef & " " & ex.ToString)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Attachments values are given by position, with the fixed 10 in the third column, so the
    ''' parameter order must match the table's column order. An open connection passed in is reused
    ''' and left open. Otherwise one is opened here and closed in Finally. Failures are logged
    ''' together with the SQL text.
    ''' </summary>
    Private Sub CreateSyncAttachment(ByVal attachtype As Integer, ByVal Id As String, ByVal Ref As String, _
                          ByVal Folder As String, ByVal Filename As String, ByVal text As String, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
        'create sync record if required
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim sb As New StringBuilder
        Try
            If connection Is Nothing Then
                cn = New SqlClient.SqlConnection(RRdata.ConnectString)
                cn.Open()
            Else
                cn = connection
            End If
            sb.Append("Insert Into Attachments Values(")
            sb.Append("@Key,")
            sb.Append("@Id,10,")
            sb.Append("@AttachType,")
            sb.Append("@Ref,@Folder,@Filename,@Text,")
            sb.Append("@Date)")
            Dim cmd As New SqlClient.SqlCommand(sb.ToString, cn)
            cmd.Parameters.AddWithValue("@Key", GetStringKey())
            cmd.Parameters.AddWithValue("@Id", Id)
            cmd.Parameters.AddWithValue("@AttachType", attachtype)
            cmd.Parameters.AddWithValue("@Ref", Ref)
            cmd.Parameters.AddWithValue("@Folder", Folder)
            cmd.Parameters.AddWithValue("@Filename", Filename)
            cmd.Parameters.AddWithValue("@Text", text)
            ' Seconds are written as 00, so records made within the same minute carry the same
            ' time. The "yyy" pattern writes at least three year digits.
            cmd.Parameters.AddWithValue("@Date", DateTime.Now.ToString("yyy-MM-ddTHH:mm:00"))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("CreateSyncAttachment " & ex.ToString & " " & sb.ToString)
        Finally
            If connection Is Nothing Then cn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Keys have the form six random digits, dash, four random digits, dash, two-digit year, then
    ''' the day of year without padding. Next's upper bound is exclusive, so the first part ranges
    ''' from 100000 to 999998. If building the key throws, the current time as an OLE Automation
    ''' date string is returned instead.
    ''' </summary>
    Public Function GetStringKey() As String
        Try
            Return RRdata.RandomNo.Next(100000, 999999).ToString & "-" & RRdata.RandomNo.Next(1000, 9999).ToString _
             & "-" & Now.ToString("yy") & Now.DayOfYear.ToString
        Catch ex As Exception
            Return Now.ToOADate.ToString
        End Try
    End Function

End Class
