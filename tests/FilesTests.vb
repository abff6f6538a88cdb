Public Class FilesTests
    <Fact>
    Public Sub SavedStringIsReadBack()
        Dim folder = Path.Combine(Path.GetTempPath(), "gx-files-" & Guid.NewGuid.ToString("N")) & "\"
        RRdata.RSFolder = folder
        Dim files As New RSFiles1
        Assert.True(files.SaveStringToFile("hello notes", "C:\RS\NotesText\a1.txt"))
        Assert.True(File.Exists(Path.Combine(folder.TrimEnd("\"c), "NotesText", "a1.txt")))
        Assert.Equal("hello notes", files.GetFileAsString("D:\Other\NotesText\a1.txt"))
    End Sub
End Class
