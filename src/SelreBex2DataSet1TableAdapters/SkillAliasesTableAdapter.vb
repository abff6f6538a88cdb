' Reads and writes rows of the dbo.SkillAliases table in SQL Server through SqlClient, moving them
' between the database and a typed SkillAliases data table. The connection, the data adapter and
' the one-element SELECT command array are each built lazily on first access, and the connection
' string comes from the application settings. The Connection and Transaction setters push their
' value into every command the class holds, so all commands share one connection and transaction.
' Fill and GetData run the SELECT, the table and row Update overloads let the adapter choose
' INSERT, UPDATE or DELETE per row, and Delete, Insert and the scalar Update fill parameters by
' position and run one command directly.
#Region "JALLELIO"
Namespace SelreBex2DataSet1TableAdapters
''' <summary>
''' Inherits Component so it can sit on a designer surface, and the DataObject attributes mark Fill,
''' GetData, Insert, Update and Delete as the default data methods for object data source binding.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
Public Class SkillAliasesTableAdapter
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' Created by InitAdapter on first use of Adapter and holds the delete, insert and update
    ''' commands; its SelectCommand is reassigned on every Fill and GetData call rather than set
    ''' here.
    ''' </summary>
    Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' One connection shared by every command in the class; it stays Nothing until Connection is
    ''' first read or assigned.
    ''' </summary>
    Private _connection As Global.System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Only stored and copied onto commands by the Transaction setter; Nothing means commands run
    ''' outside any transaction.
    ''' </summary>
    Private _transaction As Global.System.Data.SqlClient.SqlTransaction
    ''' <summary>
    ''' Holds the SELECT that Fill and GetData use at index 0; built on first access by
    ''' InitCommandCollection.
    ''' </summary>
    Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' Read only by Fill; GetData always starts from a new empty table and ignores it.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Sub New()
        MyBase.New()
        ' Defaults to True, so each Fill replaces the table's contents unless a caller turns this
        ' off.
        Me.ClearBeforeFill = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
        Get
            ' The first read builds the adapter and its three write commands, which in turn reads
            ' Connection and may create the default connection.
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter()
            End If
            Return Me._adapter
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
        Get
            ' Creates a connection from the settings on first read; it is not opened here, and
            ' each method opens it only when needed.
            If (Me._connection Is Nothing) Then
                Me.InitConnection()
            End If
            Return Me._connection
        End Get
        Set
            ' The field is set before Adapter is touched, so if the adapter does not yet exist,
            ' InitAdapter reads this new value through the getter and its commands get it without
            ' the copying below.
            Me._connection = value
            ' Only the three write commands are updated here; the adapter's SelectCommand is
            ' covered by the loop below because Fill and GetData reassign it from
            ' CommandCollection(0).
            If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                Me.Adapter.InsertCommand.Connection = value
            End If
            If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                Me.Adapter.DeleteCommand.Connection = value
            End If
            If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                Me.Adapter.UpdateCommand.Connection = value
            End If
            Dim i As Integer = 0
            ' Reading CommandCollection may build the SELECT command first; it then gets the new
            ' connection here.
            Do While (i < Me.CommandCollection.Length)
                If (Not (Me.CommandCollection(i)) Is Nothing) Then
                    CType(Me.CommandCollection(i), Global.System.Data.SqlClient.SqlCommand).Connection = value
                End If
                i = (i + 1)
            Loop
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
        Get
            Return Me._transaction
        End Get
        Set
            ' Setting a transaction does not change any command's connection; SqlClient refuses to
            ' run a command whose transaction belongs to a different connection, so assign
            ' Connection to the transaction's connection as well.
            Me._transaction = value
            Dim i As Integer = 0
            ' Covers the SELECT, so Fill and GetData also run inside the transaction.
            Do While (i < Me.CommandCollection.Length)
                Me.CommandCollection(i).Transaction = Me._transaction
                i = (i + 1)
            Loop
            ' Reading Adapter here builds the adapter if needed, so setting Transaction forces all
            ' write commands to exist.
            If ((Not (Me.Adapter) Is Nothing) _
                        AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                Me.Adapter.DeleteCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing) _
                        AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                Me.Adapter.InsertCommand.Transaction = Me._transaction
            End If
            If ((Not (Me.Adapter) Is Nothing) _
                        AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                Me.Adapter.UpdateCommand.Transaction = Me._transaction
            End If
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
        Get
            ' Built once; later calls to Fill and GetData reuse the same SqlCommand object.
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection()
            End If
            Return Me._commandCollection
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me._clearBeforeFill
        End Get
        Set
            Me._clearBeforeFill = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Private Sub InitAdapter()
        ' Builds the adapter with fixed SQL for delete, insert and update; the order of each
        ' command's Parameters.Add calls fixes the index that Delete, Insert and Update use, so
        ' adding or reordering a parameter means changing those indexes too.
        Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        ' "Table" is the name a data adapter gives the first result set of a query, so this
        ' mapping routes SELECT results into the SkillAliases data table.
        tableMapping.SourceTable = "Table"
        tableMapping.DataSetTable = "SkillAliases"
        ' Each source column maps to a data column of the same name; a column added to the query
        ' needs a mapping added here as well.
        tableMapping.ColumnMappings.Add("SkillAliasId", "SkillAliasId")
        tableMapping.ColumnMappings.Add("SkillId", "SkillId")
        tableMapping.ColumnMappings.Add("SkillAlias", "SkillAlias")
        tableMapping.ColumnMappings.Add("CaseSensitive", "CaseSensitive")
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.DeleteCommand.Connection = Me.Connection
        ' Deletes only when every column still equals its original value. Take a row whose
        ' original SkillId is "S1" and whose CaseSensitive was null: @IsNull_SkillId is 0, so
        ' [SkillId] = 'S1' must hold, and @IsNull_CaseSensitive is 1, so [CaseSensitive] IS NULL
        ' must hold. If another user changed either value, no row matches and the delete affects
        ' zero rows.
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[SkillAliases] WHERE (([SkillAliasId] = @Original_SkillAliasId)" & _
            " AND ((@IsNull_SkillId = 1 AND [SkillId] IS NULL) OR ([SkillId] = @Original_Skil" & _
            "lId)) AND ((@IsNull_SkillAlias = 1 AND [SkillAlias] IS NULL) OR ([SkillAlias] = " & _
            "@Original_SkillAlias)) AND ((@IsNull_CaseSensitive = 1 AND [CaseSensitive] IS NU" & _
            "LL) OR ([CaseSensitive] = @Original_CaseSensitive)))"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        ' Bound to the Original row version, so the WHERE clause sees the value as last read from
        ' the database, not any edit made since.
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillAliasId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAliasId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        ' The True argument is sourceColumnNullMapping: when the adapter sends a row, it sets this
        ' to 1 if the original SkillId is null and to 0 otherwise, which selects the IS NULL
        ' branch in the WHERE clause.
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SkillId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SkillAlias", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillAlias", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CaseSensitive", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CaseSensitive", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.InsertCommand.Connection = Me.Connection
        ' The SELECT after the INSERT returns the stored row; when the adapter's Update sends a
        ' row, it copies that result back into the data row so values set by the database show up.
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[SkillAliases] ([SkillAliasId], [SkillId], [SkillAlias], [Case" & _
            "Sensitive]) VALUES (@SkillAliasId, @SkillId, @SkillAlias, @CaseSensitive);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT SkillAliasId, Skil" & _
            "lId, SkillAlias, CaseSensitive FROM SkillAliases WHERE (SkillAliasId = @SkillAlia" & _
            "sId)"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        ' Bound to the Current row version, so the adapter inserts the row's present values;
        ' SkillAliasId goes out as NVarChar.
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillAliasId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAliasId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillAlias", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CaseSensitive", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
        Me._adapter.UpdateCommand.Connection = Me.Connection
        ' Writes all four columns, including the key, but finds the row by its original key and
        ' original values. The closing SELECT looks up by @SkillAliasId, the new key, so the
        ' refreshed row is found even when the key itself was changed.
        Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[SkillAliases] SET [SkillAliasId] = @SkillAliasId, [SkillId] = @Skil" & _
            "lId, [SkillAlias] = @SkillAlias, [CaseSensitive] = @CaseSensitive WHERE (([Skill" & _
            "AliasId] = @Original_SkillAliasId) AND ((@IsNull_SkillId = 1 AND [SkillId] IS NU" & _
            "LL) OR ([SkillId] = @Original_SkillId)) AND ((@IsNull_SkillAlias = 1 AND [SkillA" & _
            "lias] IS NULL) OR ([SkillAlias] = @Original_SkillAlias)) AND ((@IsNull_CaseSensi" & _
            "tive = 1 AND [CaseSensitive] IS NULL) OR ([CaseSensitive] = @Original_CaseSensit" & _
            "ive)));" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT SkillAliasId, SkillId, SkillAlias, CaseSensitive FROM SkillAliases WHERE " & _
            "(SkillAliasId = @SkillAliasId)"
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        ' Indexes 0 to 3 hold the new values and 4 to 10 the original values with their null
        ' flags; the scalar Update method writes to exactly these positions.
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillAliasId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAliasId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SkillAlias", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CaseSensitive", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillAliasId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAliasId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SkillId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SkillAlias", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SkillAlias", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SkillAlias", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CaseSensitive", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CaseSensitive", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CaseSensitive", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Private Sub InitConnection()
        ' The connection string is read once, when the connection is created; later changes to the
        ' setting do not reach an existing instance.
        Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        Me._connection.ConnectionString = My.MySettings.Default.SelreBex2ConnectionString
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
    Private Sub InitCommandCollection()
        ' An array with upper bound 0, so it holds exactly one command.
        Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
        Me._commandCollection(0).Connection = Me.Connection
        ' No WHERE clause, so Fill and GetData load every row of the table.
        Me._commandCollection(0).CommandText = "SELECT SkillAliasId, SkillId, SkillAlias, CaseSensitive FROM dbo.SkillAliases"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
    Public Overloads Overridable Function Fill(ByVal dataTable As SelreBex2DataSet1.SkillAliasesDataTable) As Integer
        ' Assigned on each call because the adapter is shared; another query method using a
        ' different command would otherwise leave its own SELECT in place.
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        If (Me.ClearBeforeFill = True) Then
            ' When ClearBeforeFill is False, rows already in the table stay and the fetched rows
            ' are added alongside them.
            dataTable.Clear()
        End If
        ' The adapter opens a closed connection for the query and closes it afterwards; the result
        ' is the number of rows loaded.
        Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
        Return returnValue
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
    Public Overloads Overridable Function GetData() As SelreBex2DataSet1.SkillAliasesDataTable
        ' Same SELECT as Fill, but the rows go into a new table owned by the caller.
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        Dim dataTable As SelreBex2DataSet1.SkillAliasesDataTable = New SelreBex2DataSet1.SkillAliasesDataTable()
        ' The row count is discarded; use the returned table's Rows.Count instead.
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataTable As SelreBex2DataSet1.SkillAliasesDataTable) As Integer
        ' The adapter runs the insert, update or delete command for each added, modified or
        ' deleted row, skips unchanged rows, and returns the number of rows it changed. A row
        ' whose command affects zero rows, for example after another user's edit, raises
        ' DBConcurrencyException.
        Return Me.Adapter.Update(dataTable)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataSet As SelreBex2DataSet1) As Integer
        ' Sends the data set's table named SkillAliases the same way as the table overload.
        Return Me.Adapter.Update(dataSet, "SkillAliases")
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
        ' Wraps the single row in a one-element array so the same per-row-state processing
        ' applies.
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        ' Sends only the given rows; each may come from any table whose columns fit the mappings
        ' above.
        Return Me.Adapter.Update(dataRows)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Overloads Overridable Function Delete(ByVal Original_SkillAliasId As String, ByVal Original_SkillId As String, ByVal Original_SkillAlias As String, ByVal Original_CaseSensitive As Global.System.Nullable(Of Boolean)) As Integer
        ' The key is required; a null key throws before the command runs, while a null value for
        ' any other column is matched with IS NULL.
        If (Original_SkillAliasId Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_SkillAliasId")
        Else
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_SkillAliasId, String)
        End If
        ' A Nothing original value sets the flag to 1 and the value to DBNull, so only rows whose
        ' SkillId is NULL match; a value such as "S1" sets the flag to 0 and compares with
        ' [SkillId] = 'S1'.
        If (Original_SkillId Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_SkillId, String)
        End If
        If (Original_SkillAlias Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_SkillAlias, String)
        End If
        ' For a nullable Boolean the test is reversed compared with the strings: HasValue True
        ' means the flag is 0 and the stored bit is compared.
        If (Original_CaseSensitive.HasValue = True) Then
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_CaseSensitive.Value, Boolean)
        Else
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        ' The state is saved so the Finally block can leave a connection the caller had already
        ' opened, such as one carrying a transaction, as it found it.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        ' Tests the Open bit, so a connection that is already open, even one busy fetching or
        ' executing, is not opened a second time.
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open()
        End If
        Try
            ' Returns the number of rows deleted: 1 on a match and 0 when the key is gone or any
            ' original value differs.
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            ' Closes only if the connection was Closed before this call, so it also closes after
            ' the command throws.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Overloads Overridable Function Insert(ByVal SkillAliasId As String, ByVal SkillId As String, ByVal SkillAlias As String, ByVal CaseSensitive As Global.System.Nullable(Of Boolean)) As Integer
        ' The key cannot be null here, while SkillId, SkillAlias and CaseSensitive may be Nothing
        ' and are stored as NULL.
        If (SkillAliasId Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SkillAliasId")
        Else
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(SkillAliasId, String)
        End If
        If (SkillId Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(SkillId, String)
        End If
        If (SkillAlias Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(SkillAlias, String)
        End If
        If (CaseSensitive.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(CaseSensitive.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open()
        End If
        Try
            ' The count covers only the INSERT; the trailing SELECT's rows are not read by this
            ' call, so a successful insert returns 1.
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Overloads Overridable Function Update(ByVal SkillAliasId As String, ByVal SkillId As String, ByVal SkillAlias As String, ByVal CaseSensitive As Global.System.Nullable(Of Boolean), ByVal Original_SkillAliasId As String, ByVal Original_SkillId As String, ByVal Original_SkillAlias As String, ByVal Original_CaseSensitive As Global.System.Nullable(Of Boolean)) As Integer
        ' New values go to parameters 0 to 3; a Nothing new key throws, while other Nothing values
        ' are written as NULL.
        If (SkillAliasId Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SkillAliasId")
        Else
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(SkillAliasId, String)
        End If
        If (SkillId Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(SkillId, String)
        End If
        If (SkillAlias Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(SkillAlias, String)
        End If
        If (CaseSensitive.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(CaseSensitive.Value, Boolean)
        Else
            Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
        End If
        ' The original key must be given because it alone locates the row; the other original
        ' values only guard against concurrent changes.
        If (Original_SkillAliasId Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Original_SkillAliasId")
        Else
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Original_SkillAliasId, String)
        End If
        ' Same flag scheme as Delete: flag 1 with DBNull to match a NULL column, flag 0 with the
        ' value to compare it.
        If (Original_SkillId Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_SkillId, String)
        End If
        If (Original_SkillAlias Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_SkillAlias, String)
        End If
        If (Original_CaseSensitive.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_CaseSensitive.Value, Boolean)
        Else
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open()
        End If
        Try
            ' Returns the number of rows updated, 0 when the original values no longer match; the
            ' trailing SELECT does not add to this count.
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Overloads Overridable Function Update(ByVal SkillId As String, ByVal SkillAlias As String, ByVal CaseSensitive As Global.System.Nullable(Of Boolean), ByVal Original_SkillAliasId As String, ByVal Original_SkillId As String, ByVal Original_SkillAlias As String, ByVal Original_CaseSensitive As Global.System.Nullable(Of Boolean)) As Integer
        ' Passes Original_SkillAliasId as the new key as well, so the row's key stays the same and
        ' only the other three columns change.
        Return Me.Update(Original_SkillAliasId, SkillId, SkillAlias, CaseSensitive, Original_SkillAliasId, Original_SkillId, Original_SkillAlias, Original_CaseSensitive)
    End Function
End Class

End Namespace
#End Region
