''' <summary>
''' Contract for listing a folder's files and for posting text under an id.
''' </summary>
Friend Interface IRSFiles
    Function GetFilesInFolder(folder As String) As List(Of String)
    Function TwitterPost(Id As String, Text As String) As Boolean
End Interface
