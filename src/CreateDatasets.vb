Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Builds empty, schema-only DataSets from the database's tables.
''' </summary>
Public Class CreateDatasets
    Private dbTables As New ArrayList
    Private menuTables() As String = {"LogNotes2", "JobTitles", "Counties", "Countries", "Skills", "Types", "Locations", "Sectors", "Services", "Settings", "SMSTexts", _
                                      "Status", "Titles", "Users", "Desktop", "DiaryTable", "Segments", "Journal", "SkillAliases", "Certificates", "Teams", _
                                      "Disciplines", "Profiles", "SubLocations"}

    Private otherTables() As String = {"TimeRegister", "GeoPostcodes", "GeoPostcodesD", "Invoices", "InvoiceItems", "Disbursements", "Rates", "RateInstances", "Shifts", "StaffDays", "BookedFees", _
                                       "PendingContracts"}


    ''' <summary>
    ''' Collects every name in information_schema.Tables, which includes views. If this fails, the
    ''' list stays empty or partly filled.
    ''' </summary>
    Public Sub New()

        Dim dbreader As SqlDataReader = Nothing

        Try

            ' Create a list of db table names
            Using DBConnection As New SqlConnection(ConnectString)
                DBConnection.Open()
                Dim DBcommand As New SqlCommand("Select TABLE_NAME from information_schema.Tables", DBConnection)
                dbreader = DBcommand.ExecuteReader
                ' write data values
                While dbreader.Read = True
                    dbTables.Add(dbreader(0))

                End While
                dbreader.Close()
                DBcommand.Dispose()
                DBConnection.Close()

            End Using

        Catch ex As Exception
            If dbreader IsNot Nothing Then
                dbreader.Close()
                dbreader.Dispose()
            End If
            EventLog1.WriteEntry("Create DataSets " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when no table names were read. A table whose schema cannot be read is
    ''' logged and skipped, and the remaining tables are still filled.
    ''' </summary>
    Public Function GetMainDataset() As DataSet
        Dim mDataset As New DataSet("Dataset1")

        Try
            ' There may get call for main set before dbTables get populated
            If dbTables.Count = 0 Then Return Nothing

            ' copy schemas for all database tables
            Using DBConnection As New SqlConnection(ConnectString)
                DBConnection.Open()
                For Each dbtable As String In dbTables

                    Dim daCLocation As New SqlDataAdapter(String.Format("SELECT * FROM {0}", dbtable), DBConnection)
                    ' The schema is loaded from the source under the table's own name. No rows are
                    ' read.
                    Try
                        daCLocation.FillSchema(mDataset, SchemaType.Source, dbtable)
                    Catch tableEx As Exception
                        EventLog1.WriteEntry("GetMainDataset " & dbtable & " " & tableEx.ToString)
                    End Try
                Next
                DBConnection.Close()

            End Using

        Catch ex As Exception
            EventLog1.WriteEntry("GetMainDataset " & ex.ToString)
        End Try

        Return mDataset

    End Function


    ''' <summary>
    ''' Clone copies only the schema. Journal is kept even though it is listed in menuTables.
    ''' </summary>
    Public Function GetReturnSet() As DataSet

        ' Check database 
        If dsDatabase Is Nothing Then Return Nothing
        Try

            ' Get database schema
            Dim mDataset As DataSet = dsDatabase.Clone

            ' Remove menu tables 
            For Each mtable As String In menuTables
                If mtable <> "Journal" AndAlso mDataset.Tables.Contains(mtable) Then
                    mDataset.Tables.Remove(mtable)
                End If
            Next

            ' Remove other tables from returning set
            For Each mtable In otherTables
                If mDataset.Tables.Contains(mtable) Then mDataset.Tables.Remove(mtable)
            Next

            Return mDataset

        Catch ex As Exception
            EventLog1.WriteEntry("GetReturnSet " & ex.ToString)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Each table is cloned because a DataTable can belong to only one DataSet. A missing extra
    ''' table makes Tables(name) return Nothing, and Clone then throws. That error is logged, and
    ''' the set is returned with only the tables added so far.
    ''' </summary>
    Public Function GetMenuDataset() As DataSet

        ' Copy schema for the menu tables
        Dim mDataSet As New DataSet("DataSet1")
        Try
            ' Add from menuTables
            For Each dbtable As String In menuTables
                If dsDatabase.Tables.Contains(dbtable) Then mDataSet.Tables.Add(dsDatabase.Tables(dbtable).Clone)
            Next

            ' Extra - we need some tables to populate lists
            mDataSet.Tables.Add(dsDatabase.Tables("LogItems").Clone) ' For notes
            mDataSet.Tables.Add(dsDatabase.Tables("LogDataIndex").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("Contacts").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("LogData").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("Notes").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("Attachments").Clone) ' files uploaded in staff pages

        Catch ex As Exception
            EventLog1.WriteEntry("GetMenuDataset " & ex.ToString)

        End Try

        Return mDataSet

    End Function

    ''' <summary>
    ''' Only Invoices is checked, and that check is outside the Try, so a Nothing dsDatabase throws
    ''' to the caller. A missing InvoiceItems or Disbursements table ends the set early.
    ''' </summary>
    Public Function GetInvoicesDataset() As DataSet

        ' Copy schema for the invoice tables
        If dsDatabase.Tables.Contains("Invoices") = False Then Return Nothing
        Dim mDataSet As New DataSet("DataSet1")
        Try
            ' Add from Invoice tables
            mDataSet.Tables.Add(dsDatabase.Tables("Invoices").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("InvoiceItems").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("Disbursements").Clone)

            ' Extra - we need some tables for notes
            mDataSet.Tables.Add(dsDatabase.Tables("LogItems").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("LogDataIndex").Clone)
            mDataSet.Tables.Add(dsDatabase.Tables("LogData").Clone)

        Catch ex As Exception
            EventLog1.WriteEntry("GetInvoicesDataset " & ex.ToString)

        End Try

        Return mDataSet

    End Function


    ''' <summary>
    ''' Returns the live list rather than a copy, so changes made by a caller also affect
    ''' GetMainDataset.
    ''' </summary>
    Public Function GetTables() As ArrayList
        Return dbTables
    End Function

End Class
