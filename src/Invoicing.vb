Imports System.Data.SqlClient
''' <summary>
''' Inherits MarshalByRefObject, so callers in another application domain work with this object by
''' reference. Every method opens its own connection from RRdata.ConnectString. Most methods log
''' failures to RRdata.EventLog1 and return a partial or empty result. SaveInvoices and GetUsers
''' have no handler, so their exceptions reach the caller.
''' </summary>
Public Class Invoicing
    Inherits MarshalByRefObject


    ''' <summary>
    ''' The dataset starts as a schema clone of RRdata.dsInvoices and is filled one table at a time:
    ''' Invoices, InvoiceItems, Disbursements, then LogItems, all keyed by the same id. An error
    ''' stops the filling at that point and is logged, so the caller gets whatever tables were
    ''' filled before it, never Nothing.
    ''' </summary>
    Public Function GetInvoiceSet(ByVal Id As String) As DataSet
        Dim ds As DataSet = RRdata.dsInvoices.Clone
        ' A Nothing id still returns the clone, so callers always find every table, just empty.
        If Id Is Nothing Then Return ds
        Dim readerItems As SqlDataReader = Nothing

        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()

                ' The connection is already open, so each adapter's Fill leaves it open and the
                ' next query can reuse it.
                Dim das As New System.Data.SqlClient.SqlDataAdapter("Select * FROM Invoices Where InvoiceId = @InvoiceId", cn)
                das.SelectCommand.Parameters.AddWithValue("@InvoiceId", Id)
                das.Fill(ds.Tables("Invoices"))
                das.Dispose()

                Dim da As New System.Data.SqlClient.SqlDataAdapter("Select * FROM InvoiceItems Where InvoiceId = @InvoiceId", cn)
                da.SelectCommand.Parameters.AddWithValue("@InvoiceId", Id)
                da.Fill(ds.Tables("InvoiceItems"))
                da.Dispose()

                Dim df As New System.Data.SqlClient.SqlDataAdapter("Select * FROM Disbursements Where InvoiceId = @InvoiceId", cn)
                df.SelectCommand.Parameters.AddWithValue("@InvoiceId", Id)
                df.Fill(ds.Tables("Disbursements"))
                df.Dispose()

                ' Log items are matched on ItemId with type 8. AddDataRow copies fields by
                ' ordinal, so the columns that Select * returns must come in the same order as the
                ' LogItems columns in the cloned schema.
                Dim sql As String = "Select * FROM LogItems WHERE (ItemId = @ItemId AND Type = 8)"
                Dim cmd As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand("LogItems", cn)
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@ItemId", Id)
                readerItems = cmd.ExecuteReader
                If readerItems.HasRows Then
                    While readerItems.Read
                        AddDataRow(readerItems, ds.Tables("LogItems"))
                    End While
                End If
                readerItems.Close()
                cmd.Dispose()
                readerItems.Dispose()


                cn.Close()

            End Using
        Catch ex As Exception
            ' The reader is set only once ExecuteReader has succeeded, so this closes it only when
            ' the failure came during or after reading.
            If readerItems Is Nothing = False Then
                readerItems.Close()
                readerItems.Dispose()
            End If
            RRdata.EventLog1.WriteEntry("GetInvoiceSet error: " & ex.ToString)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' searchString is placed as-is after WHERE, so it must be a complete SQL condition such as
    ''' "CompanyName LIKE 'A%'". Matching rows go into the six-column index table built by
    ''' GetInvoicesIndexTable.
    ''' </summary>
    Public Function GetInvoicesIndex(ByVal searchString As String) As DataTable
        Dim dt As DataTable = GetInvoicesIndexTable()
        Dim drInv As DataRow
        Dim column As DataColumn
        Dim rdr As SqlDataReader = Nothing

        Try

            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                Dim cmd As New SqlCommand("Invoices", cn)
                cmd.CommandText = String.Format("Select InvoiceId, InvoiceNumber, InvoiceDate, " & _
                    "CompanyName, OriginatingCountry, OriginatingOffice FROM Invoices WHERE {0}", searchString)
                rdr = cmd.ExecuteReader
                If rdr.HasRows Then
                    While rdr.Read
                        drInv = dt.NewRow
                        For Each column In dt.Columns
                            ' Fields are copied by column name, so every index column must be in
                            ' the SELECT list. InvoiceId is the primary key, so a repeated id
                            ' makes Rows.Add throw; that error is logged and the rows added before
                            ' it are kept.
                            drInv(column.ColumnName) = rdr(column.ColumnName)
                        Next
                        dt.Rows.Add(drInv)
                    End While

                End If
                cn.Close()
            End Using
        Catch ex As Exception
            If rdr Is Nothing = False Then
                rdr.Close()
                rdr.Dispose()
            End If
            RRdata.EventLog1.WriteEntry("GetInvoiceIndex error: " & ex.ToString)
        End Try
        Return dt

    End Function

    ''' <summary>
    ''' Every column is typed String, including InvoiceDate. InvoiceId is the primary key. The order
    ''' of Columns.Add calls sets the column order that callers see.
    ''' </summary>
    Private Function GetInvoicesIndexTable() As DataTable
        Dim dtInvIndex As New DataTable
        Dim column As New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "InvoiceId"
        dtInvIndex.Columns.Add(column)
        Dim Pk(0) As DataColumn
        Pk(0) = dtInvIndex.Columns("InvoiceId")
        dtInvIndex.PrimaryKey = Pk
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "InvoiceNumber"
        dtInvIndex.Columns.Add(column)
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "InvoiceDate"
        dtInvIndex.Columns.Add(column)
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "CompanyName"
        dtInvIndex.Columns.Add(column)
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "OriginatingCountry"
        dtInvIndex.Columns.Add(column)
        column = New DataColumn
        column.DataType = Type.GetType("System.String")
        column.ColumnName = "OriginatingOffice"
        dtInvIndex.Columns.Add(column)
        Return dtInvIndex
    End Function

    ''' <summary>
    ''' This returns only the Invoices table from a schema clone, filtered by caller-supplied WHERE
    ''' text. If the query fails, the error is logged and the table is returned empty.
    ''' </summary>
    Public Function GetInvoices(ByVal searchString As String) As DataTable
        Dim ds As DataSet = Nothing

        Try
            ds = RRdata.dsInvoices.Clone()

            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                Dim da As New System.Data.SqlClient.SqlDataAdapter(String.Format("Select * FROM Invoices Where {0}", searchString), cn)
                da.Fill(ds.Tables("Invoices"))
                da.Dispose()
                cn.Close()
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetInvoices error: " & ex.ToString)
        End Try
        Return ds.Tables("Invoices")
    End Function

    ''' <summary>
    ''' Saving is handed to RSDatasave1.SaveData along with the load time. When the dataset carries
    ''' a Users table, RRdata.ServiceRef.SetMenus runs afterwards. The result is always Nothing.
    ''' </summary>
    Public Function SaveInvoices(ByVal ds As DataSet, ByVal loadTime As Date) As DataTable
        Dim db As New RSDatasave1
        db.SaveData(ds, loadTime)

        If ds.Tables.Contains("Users") Then RRdata.ServiceRef.SetMenus()
        Return Nothing
    End Function
    ''' <summary>
    ''' A new row is filled from the reader's current record, pairing each table column with the
    ''' reader field at the same ordinal. If the reader has fewer fields than the table has columns,
    ''' this throws.
    ''' </summary>
    Private Sub AddDataRow(ByRef rdr As SqlDataReader, ByRef table As DataTable)
        Dim drNew As DataRow
        Dim column As DataColumn
        'create new row
        drNew = table.NewRow()
        'copy column values
        Dim intOrdinal As Integer
        For Each column In table.Columns
            intOrdinal = column.Ordinal
            drNew(column.ColumnName) = rdr(intOrdinal)
        Next
        table.Rows.Add(drNew)
    End Sub
    ''' <summary>
    ''' The counter is read and then advanced inside one transaction. UPDLOCK and HOLDLOCK keep the
    ''' office row locked until Commit, so two concurrent callers cannot get the same number.
    ''' Example: a stored 1050 returns 1050 and leaves 1051. An unknown office gives Nothing, which
    ''' CInt turns into 0, so nothing is updated. A NULL counter fails the cast, is logged, and also
    ''' returns 0.
    ''' </summary>
    Public Function GetNextInvoiceNo(ByVal officeId As String) As Integer
        Dim nextInvoiceNo As Integer = 0
        Try
            Using cn As New SqlConnection(RRdata.ConnectString)
                cn.Open()
                Dim cmd As New SqlCommand("", cn)
                cmd.Transaction = cn.BeginTransaction()
                cmd.CommandText = "SELECT NextInvoiceNo FROM Offices WITH (UPDLOCK, HOLDLOCK) WHERE OfficeId = @OfficeId"
                cmd.Parameters.AddWithValue("@OfficeId", officeId)
                nextInvoiceNo = CInt(cmd.ExecuteScalar)
                'increment Next invoiceno field
                If nextInvoiceNo <> 0 Then
                    ' The same command object is reused, so the @OfficeId parameter added for the
                    ' SELECT also applies here. The new number is an Integer written into the SQL
                    ' text.
                    cmd.CommandText = String.Format("UPDATE Offices SET NextInvoiceNo = {0} WHERE OfficeId = @OfficeId", nextInvoiceNo + 1)
                    cmd.ExecuteNonQuery()
                End If
                cmd.Transaction.Commit()
                cmd.Dispose()
                cn.Close()
                Return nextInvoiceNo
            End Using
        Catch ex As Exception
            RRdata.EventLog1.WriteEntry("GetNextInvoiceNo error: " & ex.ToString)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' This returns every user, using the schema of RRdata.dsClientData's Users table.
    ''' </summary>
    Public Function GetUsers() As DataTable
        Dim dtUsers As DataTable = RRdata.dsClientData.Tables("Users").Clone()
        Using cn As New SqlConnection(RRdata.ConnectString)
            cn.Open()
            Dim da As New System.Data.SqlClient.SqlDataAdapter("Select * FROM Users", cn)
            da.Fill(dtUsers)
            da.Dispose()
            cn.Close()
        End Using

        Return dtUsers

    End Function

End Class
