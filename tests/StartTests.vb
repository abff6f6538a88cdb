''' <summary>
''' Checks, after the shared fixture's single start, that startup logged its ready line, gave every
''' database-dataset table a primary key and put Titles in the client dataset.
''' </summary>
<Collection("service")>
Public Class StartTests
    <Fact>
    Public Sub OnStartBuildsKeyedDatasetsAndMenus()
        Assert.Contains("RS Database Service for SSE Ready - Instance Name: gartelix", EventLogText())
        Assert.True(RRdata.dsDatabase.Tables.Contains("Contacts"))
        Assert.Equal("ContactId", RRdata.dsDatabase.Tables("Contacts").PrimaryKey(0).ColumnName)
        Assert.True(RRdata.dsDatabase.Tables.Cast(Of DataTable).All(Function(t) t.PrimaryKey.Length > 0))
        Assert.True(RRdata.dsClientData.Tables.Contains("Titles"))
    End Sub
End Class
