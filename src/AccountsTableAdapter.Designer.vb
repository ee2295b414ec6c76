'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DataObjectAttribute(true),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
Public NotInheritable Class AccountsTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter
    
    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection
    
    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction
    
    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand
    
    Private _clearBeforeFill As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.SetClearBeforeFill(true)
    End Sub
    
    Protected Friend Function RequireAdapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter
        End If
        Return Me._adapter
    End Function
    
    Protected Friend Function GetAdapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        Return Me.RequireAdapter
    End Function
    
    Friend Function GetConnection() As Global.System.Data.SqlServerCe.SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection
        End If
        Return Me._connection
    End Function
    
    Friend Sub SetConnection(ByVal value As Global.System.Data.SqlServerCe.SqlCeConnection)
        Me._connection = value
        If (Not (Me.RequireAdapter.InsertCommand) Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Connection = value
        End If
        If (Not (Me.RequireAdapter.DeleteCommand) Is Nothing) Then
            Me.RequireAdapter.DeleteCommand.Connection = value
        End If
        If (Not (Me.RequireAdapter.UpdateCommand) Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Connection = value
        End If
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            If (Not (Me.GetCommands()(i)) Is Nothing) Then
                CType(Me.GetCommands()(i),Global.System.Data.SqlServerCe.SqlCeCommand).Connection = value
            End If
            i = (i + 1)
        Loop
    End Sub
    
    Friend Function GetTransaction() As Global.System.Data.SqlServerCe.SqlCeTransaction
        Return Me._transaction
    End Function
    
    Friend Sub SetTransaction(ByVal value As Global.System.Data.SqlServerCe.SqlCeTransaction)
        Me._transaction = value
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            Me.GetCommands()(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        If ((Not (Me.RequireAdapter) Is Nothing)  _
                    AndAlso (Not (Me.RequireAdapter.DeleteCommand) Is Nothing)) Then
            Me.RequireAdapter.DeleteCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.RequireAdapter) Is Nothing)  _
                    AndAlso (Not (Me.RequireAdapter.InsertCommand) Is Nothing)) Then
            Me.RequireAdapter.InsertCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.RequireAdapter) Is Nothing)  _
                    AndAlso (Not (Me.RequireAdapter.UpdateCommand) Is Nothing)) Then
            Me.RequireAdapter.UpdateCommand.Transaction = Me._transaction
        End If
    End Sub
    
    Protected Function GetCommands() As Global.System.Data.SqlServerCe.SqlCeCommand()
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection
        End If
        Return Me._commandCollection
    End Function
    
    Public Function GetClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function
    
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "bm"
        tableMapping.DataSetTable = "bm"
        tableMapping.ColumnMappings.Add("id", "id")
        tableMapping.ColumnMappings.Add("UserName", "UserName")
        tableMapping.ColumnMappings.Add("UserID", "UserID")
        tableMapping.ColumnMappings.Add("UserIconFull", "UserIconFull")
        tableMapping.ColumnMappings.Add("data", "data")
        tableMapping.ColumnMappings.Add("TweetId", "TweetId")
        tableMapping.ColumnMappings.Add("TweetFavCount", "TweetFavCount")
        tableMapping.ColumnMappings.Add("TweetRetweetCount", "TweetRetweetCount")
        tableMapping.ColumnMappings.Add("TweetFullPicture", "TweetFullPicture")
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM [bm] WHERE ([id] = @Original_id)"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Original_id", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "id", Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [bm] ([UserName], [UserID], [UserIconFull], [data], [TweetId], [Twee"& _ 
            "tFavCount], [TweetRetweetCount], [TweetFullPicture]) VALUES (@UserName, @UserID,"& _ 
            " @UserIconFull, @data, @TweetId, @TweetFavCount, @TweetRetweetCount, @TweetFullP"& _ 
            "icture)"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserIconFull", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserIconFull", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@data", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetId", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetFavCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetFavCount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetRetweetCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetRetweetCount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetFullPicture", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetFullPicture", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection
        Me._adapter.UpdateCommand.CommandText = "UPDATE [bm] SET [UserName] = @UserName, [UserID] = @UserID, [UserIconFull] = @User"& _ 
            "IconFull, [data] = @data, [TweetId] = @TweetId, [TweetFavCount] = @TweetFavCount"& _ 
            ", [TweetRetweetCount] = @TweetRetweetCount, [TweetFullPicture] = @TweetFullPictur"& _ 
            "e WHERE ([id] = @Original_id)"
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@UserIconFull", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "UserIconFull", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@data", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetId", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetFavCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetFavCount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetRetweetCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetRetweetCount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@TweetFullPicture", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "TweetFullPicture", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Original_id", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "id", Global.System.Data.DataRowVersion.Original, Nothing))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection()
        Me._connection.ConnectionString = Global.WpfApplication1.My.MySettings.Default.DbConnectionString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._commandCollection(0).Connection = Me.GetConnection
        Me._commandCollection(0).CommandText = "SELECT id, UserName, UserID, UserIconFull, data, TweetId, TweetFavCount, TweetRet"& _ 
            "weetCount, TweetFullPicture FROM bm"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Overloads Function Fill(ByVal dataTable As Global.WpfApplication1.DbDataSet.AccountsDataTable) As Integer
        Me.RequireAdapter.SelectCommand = Me.GetCommands()(0)
        If (Me.GetClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.RequireAdapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Overloads Function GetData() As Global.WpfApplication1.DbDataSet.AccountsDataTable
        Me.RequireAdapter.SelectCommand = Me.GetCommands()(0)
        Dim dataTable As Global.WpfApplication1.DbDataSet.AccountsDataTable = New Global.WpfApplication1.DbDataSet.AccountsDataTable()
        Me.RequireAdapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Function UpdateTable(ByVal dataTable As Global.WpfApplication1.DbDataSet.AccountsDataTable) As Integer
        Return Me.RequireAdapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Function UpdateDataSet(ByVal dataSet As Global.WpfApplication1.DbDataSet) As Integer
        Return Me.RequireAdapter.Update(dataSet, "bm")
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.RequireAdapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Overloads Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.RequireAdapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Overloads Function Delete(ByVal Original_id As Long) As Integer
        Me.RequireAdapter.DeleteCommand.Parameters(0).Value = CType(Original_id,Long)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.RequireAdapter.DeleteCommand.Connection.State
        If ((Me.RequireAdapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.RequireAdapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.RequireAdapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.RequireAdapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Overloads Function Insert(ByVal UserName As String, ByVal UserID As String, ByVal UserIconFull As String, ByVal data As String, ByVal TweetId As String, ByVal TweetFavCount As Global.System.Nullable(Of Integer), ByVal TweetRetweetCount As Global.System.Nullable(Of Integer), ByVal TweetFullPicture As Global.System.Nullable(Of Integer)) As Integer
        If (UserName Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.InsertCommand.Parameters(0).Value = CType(UserName,String)
        End If
        If (UserID Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.InsertCommand.Parameters(1).Value = CType(UserID,String)
        End If
        If (UserIconFull Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.InsertCommand.Parameters(2).Value = CType(UserIconFull,String)
        End If
        If (data Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.InsertCommand.Parameters(3).Value = CType(data,String)
        End If
        If (TweetId Is Nothing) Then
            Me.RequireAdapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.InsertCommand.Parameters(4).Value = CType(TweetId,String)
        End If
        If (TweetFavCount.HasValue = true) Then
            Me.RequireAdapter.InsertCommand.Parameters(5).Value = CType(TweetFavCount.Value,Integer)
        Else
            Me.RequireAdapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        End If
        If (TweetRetweetCount.HasValue = true) Then
            Me.RequireAdapter.InsertCommand.Parameters(6).Value = CType(TweetRetweetCount.Value,Integer)
        Else
            Me.RequireAdapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        If (TweetFullPicture.HasValue = true) Then
            Me.RequireAdapter.InsertCommand.Parameters(7).Value = CType(TweetFullPicture.Value,Integer)
        Else
            Me.RequireAdapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.RequireAdapter.InsertCommand.Connection.State
        If ((Me.RequireAdapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.RequireAdapter.InsertCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.RequireAdapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.RequireAdapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Overloads Function UpdateRecord(ByVal UserName As String, ByVal UserID As String, ByVal UserIconFull As String, ByVal data As String, ByVal TweetId As String, ByVal TweetFavCount As Global.System.Nullable(Of Integer), ByVal TweetRetweetCount As Global.System.Nullable(Of Integer), ByVal TweetFullPicture As Global.System.Nullable(Of Integer), ByVal Original_id As Long) As Integer
        If (UserName Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(0).Value = CType(UserName,String)
        End If
        If (UserID Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(1).Value = CType(UserID,String)
        End If
        If (UserIconFull Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(2).Value = CType(UserIconFull,String)
        End If
        If (data Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(3).Value = CType(data,String)
        End If
        If (TweetId Is Nothing) Then
            Me.RequireAdapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(4).Value = CType(TweetId,String)
        End If
        If (TweetFavCount.HasValue = true) Then
            Me.RequireAdapter.UpdateCommand.Parameters(5).Value = CType(TweetFavCount.Value,Integer)
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
        End If
        If (TweetRetweetCount.HasValue = true) Then
            Me.RequireAdapter.UpdateCommand.Parameters(6).Value = CType(TweetRetweetCount.Value,Integer)
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        If (TweetFullPicture.HasValue = true) Then
            Me.RequireAdapter.UpdateCommand.Parameters(7).Value = CType(TweetFullPicture.Value,Integer)
        Else
            Me.RequireAdapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        Me.RequireAdapter.UpdateCommand.Parameters(8).Value = CType(Original_id,Long)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.RequireAdapter.UpdateCommand.Connection.State
        If ((Me.RequireAdapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.RequireAdapter.UpdateCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.RequireAdapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.RequireAdapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
End Class
