Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Data.SqlServerCe

''' <summary>
''' Wraps one SqlCe data adapter, one connection and a one-element query array for a single table,
''' and each of these is built on first use by GetAdapter, GetConnection and GetCommands. Fill and
''' GetData read rows through the query at index 0. The Update methods send changed rows back
''' through the adapter's insert, update and delete commands. Delete, Insert and UpdateRecord run
''' those same commands directly with values passed as arguments, opening the shared connection only
''' for the length of the call.
''' </summary>
<DataObject(True),
 Designer("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),
 HelpKeyword("vs.data.TableAdapter"),
 ToolboxItem(True)>
Public NotInheritable Class SystemSettingsTableAdapter
    Inherits Component

    ''' <summary>
    ''' Stays Nothing until GetAdapter first runs InitAdapter, so code should read it through
    ''' GetAdapter; that guarantees the table mapping and all three write commands exist.
    ''' </summary>
    Private WithEvents _adapter As SqlCeDataAdapter

    ''' <summary>
    ''' One connection is shared by every command built here. Unless SetConnection supplied one
    ''' first, GetConnection creates it from the DbConnectionString setting the first time any
    ''' command is built.
    ''' </summary>
    Private _connection As SqlCeConnection

    ''' <summary>
    ''' Only holds the value last given to SetTransaction; the commands get it because
    ''' SetTransaction copies it onto each of them.
    ''' </summary>
    Private _transaction As SqlCeTransaction

    ''' <summary>
    ''' Holds the select query at index 0, built by InitCommandCollection the first time GetCommands
    ''' is called.
    ''' </summary>
    Private _commandCollection() As SqlCeCommand

    ''' <summary>
    ''' Read only by Fill; GetData and the Update methods never look at it.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    <DebuggerNonUserCode(),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Sub New()
        MyBase.New()
        ' Fill clears the target table unless this is set to False later.
        Me.SetClearBeforeFill(True)
    End Sub

    ''' <summary>
    ''' Every member below calls this instead of reading _adapter, so the first caller triggers
    ''' InitAdapter, which in turn builds the connection through GetConnection if it does not exist
    ''' yet.
    ''' </summary>
    Protected Friend Function GetAdapter() As SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter()
        End If
        Return Me._adapter
    End Function

    ''' <summary>
    ''' Same lazy pattern as GetAdapter: the first call creates the connection from settings, and
    ''' later calls return that same object until SetConnection replaces it.
    ''' </summary>
    Friend Function GetConnection() As SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection()
        End If
        Return Me._connection
    End Function

    ''' <summary>
    ''' Reaches every command, including the select command, so all of them use the given
    ''' connection. GetAdapter and GetCommands create any parts not yet built.
    ''' </summary>
    Friend Sub SetConnection(ByVal value As SqlCeConnection)
        ' Stored before GetAdapter and GetCommands run, so if either still has to build its
        ' commands, InitAdapter and InitCommandCollection pick up this connection through
        ' GetConnection; the assignments below then cover any commands that were built earlier
        ' with the old connection.
        Me._connection = value
        If (Me.GetAdapter().InsertCommand IsNot Nothing) Then
            Me.GetAdapter().InsertCommand.Connection = value
        End If
        If (Me.GetAdapter().DeleteCommand IsNot Nothing) Then
            Me.GetAdapter().DeleteCommand.Connection = value
        End If
        If (Me.GetAdapter().UpdateCommand IsNot Nothing) Then
            Me.GetAdapter().UpdateCommand.Connection = value
        End If
        ' Walks the query array by index and skips empty slots; today the array has one entry, so
        ' this sets only the select command.
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            If (Me.GetCommands()(i) IsNot Nothing) Then
                Me.GetCommands()(i).Connection = value
            End If
            i = (i + 1)
        Loop
    End Sub

    ''' <summary>
    ''' Returns whatever SetTransaction last stored, and Nothing if it was never called.
    ''' </summary>
    Friend Function GetTransaction() As SqlCeTransaction
        Return Me._transaction
    End Function

    ''' <summary>
    ''' Sets the transaction on the select command and on the delete, insert and update commands, so
    ''' they all run inside the same transaction.
    ''' </summary>
    Friend Sub SetTransaction(ByVal value As SqlCeTransaction)
        ' The calls to GetCommands and GetAdapter below build any command that does not exist yet,
        ' so after this method all four commands carry the value. Passing Nothing removes the
        ' transaction from all of them.
        Me._transaction = value
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            Me.GetCommands()(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        If ((Me.GetAdapter() IsNot Nothing) AndAlso (Me.GetAdapter().DeleteCommand IsNot Nothing)) Then
            Me.GetAdapter().DeleteCommand.Transaction = Me._transaction
        End If
        If ((Me.GetAdapter() IsNot Nothing) AndAlso (Me.GetAdapter().InsertCommand IsNot Nothing)) Then
            Me.GetAdapter().InsertCommand.Transaction = Me._transaction
        End If
        If ((Me.GetAdapter() IsNot Nothing) AndAlso (Me.GetAdapter().UpdateCommand IsNot Nothing)) Then
            Me.GetAdapter().UpdateCommand.Transaction = Me._transaction
        End If
    End Sub

    ''' <summary>
    ''' Callers should use this rather than _commandCollection, because the array stays Nothing
    ''' until this first call builds it.
    ''' </summary>
    Protected Function GetCommands() As SqlCeCommand()
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection()
        End If
        Return Me._commandCollection
    End Function

    Public Function GetClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function

    ''' <summary>
    ''' Set False before calling Fill to keep the rows already in the table; the constructor sets
    ''' True.
    ''' </summary>
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     DebuggerNonUserCode()>
    Private Sub InitAdapter()
        ' Each column maps to a data set column of the same name. Parameter order below is fixed:
        ' Insert and UpdateRecord set values by index, so it must not change.
        Me._adapter = New SqlCeDataAdapter()
        ' The adapter uses this mapping when Fill and Update run, routing each result column to
        ' the typed table's column. All seven pairs use the same name on both sides, so no column
        ' is renamed.
        Dim tableMapping As New DataTableMapping()
        tableMapping.SourceTable = ResourceStrings.DecodeString(-1084480156)
        tableMapping.DataSetTable = ResourceStrings.DecodeString(-1084482231)
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084484508), ResourceStrings.DecodeString(-1084484508))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084482254), ResourceStrings.DecodeString(-1084482254))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084482268), ResourceStrings.DecodeString(-1084482268))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084484605), ResourceStrings.DecodeString(-1084484605))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084484630), ResourceStrings.DecodeString(-1084484630))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084482292), ResourceStrings.DecodeString(-1084482292))
        tableMapping.ColumnMappings.Add(ResourceStrings.DecodeString(-1084482320), ResourceStrings.DecodeString(-1084482320))
        Me._adapter.TableMappings.Add(tableMapping)
        ' The delete command takes one parameter, the key at index 0, which Delete sets directly
        ' and DataAdapter.Update fills from each deleted row.
        Me._adapter.DeleteCommand = New SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection()
        Me._adapter.DeleteCommand.CommandText = ResourceStrings.DecodeString(-1084475433)
        Me._adapter.DeleteCommand.CommandType = CommandType.Text
        ' Bound to the key column's Original version, so a row whose key was edited in memory is
        ' still deleted by the key it was loaded with.
        Me._adapter.DeleteCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480225), SqlDbType.BigInt, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484508), DataRowVersion.Original, Nothing))
        ' The insert command has no key parameter, only the six values at indexes 0 to 5.
        Me._adapter.InsertCommand = New SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection()
        Me._adapter.InsertCommand.CommandText = ResourceStrings.DecodeString(-1084475500)
        Me._adapter.InsertCommand.CommandType = CommandType.Text
        ' Indexes 0 to 5 are the same six parameters for insert and update: five Int values, then
        ' the NVarChar text.
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475725), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482254), DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475750), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482268), DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480617), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484605), DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480641), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484630), DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475773), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482292), DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475788), SqlDbType.NVarChar, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482320), DataRowVersion.Current, Nothing))
        ' The update command has seven parameters: the same six values as the insert command at
        ' the same indexes, then the key at index 6.
        Me._adapter.UpdateCommand = New SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection()
        Me._adapter.UpdateCommand.CommandText = ResourceStrings.DecodeString(-1084475810)
        Me._adapter.UpdateCommand.CommandType = CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475725), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482254), DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475750), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482268), DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480617), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484605), DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480641), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484630), DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475773), SqlDbType.Int, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482292), DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084475788), SqlDbType.NVarChar, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084482320), DataRowVersion.Current, Nothing))
        ' Index 6 is the key's Original version, the same binding the delete command uses.
        ' UpdateRecord fills it from originalKey.
        Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(ResourceStrings.DecodeString(-1084480225), SqlDbType.BigInt, 0, ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), ResourceStrings.DecodeString(-1084484508), DataRowVersion.Original, Nothing))
    End Sub

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     DebuggerNonUserCode()>
    Private Sub InitConnection()
        ' The connection is created here but not opened. DataAdapter.Fill and Update open a closed
        ' connection and close it again themselves, and the direct execute methods below do the
        ' same by hand.
        Me._connection = New SqlCeConnection()
        Me._connection.ConnectionString = Global.WpfApplication1.My.MySettings.Default.DbConnectionString
    End Sub

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     DebuggerNonUserCode()>
    Private Sub InitCommandCollection()
        ' This is an array of length 1. Index 0 is the only query, and Fill and GetData use it as
        ' the select command.
        Me._commandCollection = New SqlCeCommand(0) {}
        ' Takes its connection from GetConnection, so a connection given to SetConnection before
        ' this runs is used from the start.
        Me._commandCollection(0) = New SqlCeCommand()
        Me._commandCollection(0).Connection = Me.GetConnection()
        Me._commandCollection(0).CommandText = ResourceStrings.DecodeString(-1084476009)
        Me._commandCollection(0).CommandType = CommandType.Text
    End Sub

    <DataObjectMethod(DataObjectMethodType.Fill, True),
     DebuggerNonUserCode(),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     HelpKeyword("vs.data.TableAdapter")>
    Public Function Fill(ByVal dataTable As Global.WpfApplication1.DbDataSet.SystemSettingsDataTable) As Integer
        ' Takes the row count that DataAdapter.Fill returns. With clearing off, loaded rows are
        ' merged into existing rows rather than replacing them.
        Me.GetAdapter().SelectCommand = Me.GetCommands()(0)
        ' The table is cleared before the query runs, so if the query then throws, the caller is
        ' left with an empty table.
        If Me.GetClearBeforeFill() Then
            dataTable.Clear()
        End If
        ' Example: the table holds 3 rows and the query returns 5. With clearing on, the table
        ' ends with 5 rows and 5 is returned. With clearing off, rows whose keys match existing
        ' ones overwrite them in place rather than being added twice.
        Dim returnValue As Integer = Me.GetAdapter().Fill(dataTable)
        Return returnValue
    End Function

    <HelpKeyword("vs.data.TableAdapter"),
     DebuggerNonUserCode(),
     DataObjectMethod(DataObjectMethodType.Select, True),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Function GetData() As Global.WpfApplication1.DbDataSet.SystemSettingsDataTable
        ' Always fills a new table, so the clear setting has no effect here.
        Me.GetAdapter().SelectCommand = Me.GetCommands()(0)
        ' A fresh, empty typed table, so the row count from Fill is not needed and is dropped.
        Dim dataTable As New Global.WpfApplication1.DbDataSet.SystemSettingsDataTable()
        Me.GetAdapter().Fill(dataTable)
        Return dataTable
    End Function

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     DebuggerNonUserCode(),
     HelpKeyword("vs.data.TableAdapter")>
    Public Function UpdateTable(ByVal dataTable As Global.WpfApplication1.DbDataSet.SystemSettingsDataTable) As Integer
        ' DataAdapter.Update runs insert, update or delete for each changed row according to its
        ' RowState. It returns the count of rows written. If a command affects zero rows, it
        ' throws DBConcurrencyException.
        Return Me.GetAdapter().Update(dataTable)
    End Function

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     HelpKeyword("vs.data.TableAdapter"),
     DebuggerNonUserCode()>
    Public Function UpdateDataSet(ByVal dataSet As Global.WpfApplication1.DbDataSet) As Integer
        ' Uses the same resource id as the mapping's DataSetTable, so the name matches the mapped
        ' table.
        Return Me.GetAdapter().Update(dataSet, ResourceStrings.DecodeString(-1084482231))
    End Function

    <GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     HelpKeyword("vs.data.TableAdapter"),
     DebuggerNonUserCode()>
    Public Function UpdateRow(ByVal dataRow As DataRow) As Integer
        ' Wraps the row in a one-element array, so the row's RowState alone picks which command
        ' runs; an Unchanged row runs nothing and returns 0.
        Return Me.GetAdapter().Update(New DataRow() {dataRow})
    End Function

    <DebuggerNonUserCode(),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     HelpKeyword("vs.data.TableAdapter")>
    Public Function UpdateRows(ByVal dataRows() As DataRow) As Integer
        ' Rows are sent in array order. With the adapter's defaults, the first row that throws
        ' stops the rest, and the rows before it stay written.
        Return Me.GetAdapter().Update(dataRows)
    End Function

    <DataObjectMethod(DataObjectMethodType.Delete, True),
     DebuggerNonUserCode(),
     HelpKeyword("vs.data.TableAdapter"),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Function Delete(ByVal originalKey As Long) As Integer
        ' Returns the rows affected: 1 when a row had this key, 0 when none did.
        Me.GetAdapter().DeleteCommand.Parameters(0).Value = CType(originalKey, Long)
        ' Captured before any Open call, so the Finally block can tell whether this call opened
        ' the connection.
        Dim previousConnectionState As ConnectionState = Me.GetAdapter().DeleteCommand.Connection.State
        ' State is a flag set, so this tests only the Open bit.
        If ((Me.GetAdapter().DeleteCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
            Me.GetAdapter().DeleteCommand.Connection.Open()
        End If
        Try
            ' Runs inside the transaction given to SetTransaction, if there is one; otherwise the
            ' delete commits on its own.
            Dim returnValue As Integer = Me.GetAdapter().DeleteCommand.ExecuteNonQuery()
            Return returnValue
        Finally
            ' Closes the connection only if this method opened it. A connection the caller opened
            ' stays open.
            If (previousConnectionState = ConnectionState.Closed) Then
                Me.GetAdapter().DeleteCommand.Connection.Close()
            End If
        End Try
    End Function

    <DataObjectMethod(DataObjectMethodType.Insert, True),
     HelpKeyword("vs.data.TableAdapter"),
     DebuggerNonUserCode(),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Function Insert(ByVal value1 As Nullable(Of Integer), ByVal value2 As Nullable(Of Integer), ByVal value3 As Nullable(Of Integer), ByVal value4 As Nullable(Of Integer), ByVal id As Integer, ByVal textValue As String) As Integer
        ' Each Nullable argument with no value is sent as DBNull. Example: Insert(Nothing, 7, ...)
        ' sends DBNull at index 0 and 7 at index 1.
        If value1.HasValue Then
            Me.GetAdapter().InsertCommand.Parameters(0).Value = CType(value1.Value, Integer)
        Else
            Me.GetAdapter().InsertCommand.Parameters(0).Value = DBNull.Value
        End If
        If value2.HasValue Then
            Me.GetAdapter().InsertCommand.Parameters(1).Value = CType(value2.Value, Integer)
        Else
            Me.GetAdapter().InsertCommand.Parameters(1).Value = DBNull.Value
        End If
        If value3.HasValue Then
            Me.GetAdapter().InsertCommand.Parameters(2).Value = CType(value3.Value, Integer)
        Else
            Me.GetAdapter().InsertCommand.Parameters(2).Value = DBNull.Value
        End If
        If value4.HasValue Then
            Me.GetAdapter().InsertCommand.Parameters(3).Value = CType(value4.Value, Integer)
        Else
            Me.GetAdapter().InsertCommand.Parameters(3).Value = DBNull.Value
        End If
        ' id is not Nullable, so index 4 always receives a number.
        Me.GetAdapter().InsertCommand.Parameters(4).Value = CType(id, Integer)
        ' A Nothing string is sent as DBNull; any other string, including an empty one, is sent as
        ' it is.
        If (textValue Is Nothing) Then
            Me.GetAdapter().InsertCommand.Parameters(5).Value = DBNull.Value
        Else
            Me.GetAdapter().InsertCommand.Parameters(5).Value = CType(textValue, String)
        End If
        ' Every call sets all six parameters, so no value carries over from an earlier call on the
        ' shared command.
        Dim previousConnectionState As ConnectionState = Me.GetAdapter().InsertCommand.Connection.State
        ' Same open-if-needed check as Delete: only the Open bit of the state flags is tested.
        If ((Me.GetAdapter().InsertCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
            Me.GetAdapter().InsertCommand.Connection.Open()
        End If
        Try
            ' Returns the rows affected by the single insert statement, 1 when the row was added.
            Dim returnValue As Integer = Me.GetAdapter().InsertCommand.ExecuteNonQuery()
            Return returnValue
        Finally
            ' Mirrors Delete: the connection is closed again only if it was Closed before this
            ' call.
            If (previousConnectionState = ConnectionState.Closed) Then
                Me.GetAdapter().InsertCommand.Connection.Close()
            End If
        End Try
    End Function

    <DataObjectMethod(DataObjectMethodType.Update, True),
     GeneratedCode("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     HelpKeyword("vs.data.TableAdapter"),
     DebuggerNonUserCode()>
    Public Function UpdateRecord(ByVal value1 As Nullable(Of Integer), ByVal value2 As Nullable(Of Integer), ByVal value3 As Nullable(Of Integer), ByVal value4 As Nullable(Of Integer), ByVal id As Integer, ByVal textValue As String, ByVal originalKey As Long) As Integer
        ' Arguments go to indexes 0 to 5 exactly as in Insert; only index 6, the key, is extra.
        If value1.HasValue Then
            Me.GetAdapter().UpdateCommand.Parameters(0).Value = CType(value1.Value, Integer)
        Else
            Me.GetAdapter().UpdateCommand.Parameters(0).Value = DBNull.Value
        End If
        If value2.HasValue Then
            Me.GetAdapter().UpdateCommand.Parameters(1).Value = CType(value2.Value, Integer)
        Else
            Me.GetAdapter().UpdateCommand.Parameters(1).Value = DBNull.Value
        End If
        If value3.HasValue Then
            Me.GetAdapter().UpdateCommand.Parameters(2).Value = CType(value3.Value, Integer)
        Else
            Me.GetAdapter().UpdateCommand.Parameters(2).Value = DBNull.Value
        End If
        If value4.HasValue Then
            Me.GetAdapter().UpdateCommand.Parameters(3).Value = CType(value4.Value, Integer)
        Else
            Me.GetAdapter().UpdateCommand.Parameters(3).Value = DBNull.Value
        End If
        ' As in Insert, id is not Nullable, so index 4 is always a number.
        Me.GetAdapter().UpdateCommand.Parameters(4).Value = CType(id, Integer)
        ' Nothing becomes DBNull at index 5, matching Insert.
        If (textValue Is Nothing) Then
            Me.GetAdapter().UpdateCommand.Parameters(5).Value = DBNull.Value
        Else
            Me.GetAdapter().UpdateCommand.Parameters(5).Value = CType(textValue, String)
        End If
        ' The row to change is chosen by originalKey, while indexes 0 to 5 carry the new values.
        ' Example: originalKey 9 changes the row with key 9 and returns 1, or returns 0 if no row
        ' has that key.
        Me.GetAdapter().UpdateCommand.Parameters(6).Value = CType(originalKey, Long)
        ' Captured before opening, as in Delete and Insert, so the Finally block only closes a
        ' connection this call opened.
        Dim previousConnectionState As ConnectionState = Me.GetAdapter().UpdateCommand.Connection.State
        If ((Me.GetAdapter().UpdateCommand.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
            Me.GetAdapter().UpdateCommand.Connection.Open()
        End If
        Try
            Dim returnValue As Integer = Me.GetAdapter().UpdateCommand.ExecuteNonQuery()
            Return returnValue
        Finally
            ' Restores the connection state the caller had before the update.
            If (previousConnectionState = ConnectionState.Closed) Then
                Me.GetAdapter().UpdateCommand.Connection.Close()
            End If
        End Try
    End Function
End Class
