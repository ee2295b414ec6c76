'''<summary>
'''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
'''</summary>
<Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerDesigner, Microso"& _ 
    "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
Partial Public NotInheritable Class TableAdapterManager
    Inherits Global.System.ComponentModel.Component
    
    Private _updateOrder As UpdateOrder
    
    Private _firstTableAdapter As AccountsTableAdapter
    
    Private _dbTableAdapter As DownloadListTableAdapter
    
    Private _recordTableAdapter As FoldersTableAdapter
    
    Private _itemTableAdapter As LicencesTableAdapter
    
    Private _ceTableAdapter As MyCollectionTableAdapter
    
    Private _newPicsTableAdapter As NewPicsTableAdapter
    
    Private _sqlCeTableAdapter As SystemSettingsTableAdapter
    
    Private _eighthTableAdapter As TagsTableAdapter
    
    Private _ninthTableAdapter As TextsTableAdapter
    
    Private _tenthTableAdapter As TweetsToSendListTableAdapter
    
    Private _backupDataSetBeforeUpdate As Boolean
    
    Private _connection As Global.System.Data.IDbConnection
    
    Public Function GetUpdateOrder() As UpdateOrder
        Return Me._updateOrder
    End Function
    
    Public Sub SetUpdateOrder(ByVal value As UpdateOrder)
        Me._updateOrder = value
    End Sub
    
    Public Function GetAccountsAdapter() As AccountsTableAdapter
        Return Me._firstTableAdapter
    End Function
    
    Public Sub SetAccountsAdapter(ByVal value As AccountsTableAdapter)
        Me._firstTableAdapter = value
    End Sub
    
    Public Function GetDownloadListAdapter() As DownloadListTableAdapter
        Return Me._dbTableAdapter
    End Function
    
    Public Sub SetDownloadListAdapter(ByVal value As DownloadListTableAdapter)
        Me._dbTableAdapter = value
    End Sub
    
    Public Function GetFoldersAdapter() As FoldersTableAdapter
        Return Me._recordTableAdapter
    End Function
    
    Public Sub SetFoldersAdapter(ByVal value As FoldersTableAdapter)
        Me._recordTableAdapter = value
    End Sub
    
    Public Function GetLicencesAdapter() As LicencesTableAdapter
        Return Me._itemTableAdapter
    End Function
    
    Public Sub SetLicencesAdapter(ByVal value As LicencesTableAdapter)
        Me._itemTableAdapter = value
    End Sub
    
    Public Function GetMyCollectionAdapter() As MyCollectionTableAdapter
        Return Me._ceTableAdapter
    End Function
    
    Public Sub SetMyCollectionAdapter(ByVal value As MyCollectionTableAdapter)
        Me._ceTableAdapter = value
    End Sub
    
    Public Function GetNewPicsAdapter() As NewPicsTableAdapter
        Return Me._newPicsTableAdapter
    End Function
    
    Public Sub SetNewPicsAdapter(ByVal value As NewPicsTableAdapter)
        Me._newPicsTableAdapter = value
    End Sub
    
    Public Function GetSystemSettingsAdapter() As SystemSettingsTableAdapter
        Return Me._sqlCeTableAdapter
    End Function
    
    Public Sub SetSystemSettingsAdapter(ByVal value As SystemSettingsTableAdapter)
        Me._sqlCeTableAdapter = value
    End Sub
    
    Public Function GetTagsAdapter() As TagsTableAdapter
        Return Me._eighthTableAdapter
    End Function
    
    Public Sub SetTagsAdapter(ByVal value As TagsTableAdapter)
        Me._eighthTableAdapter = value
    End Sub
    
    Public Function GetTextsAdapter() As TextsTableAdapter
        Return Me._ninthTableAdapter
    End Function
    
    Public Sub SetTextsAdapter(ByVal value As TextsTableAdapter)
        Me._ninthTableAdapter = value
    End Sub
    
    Public Function GetTweetsToSendListAdapter() As TweetsToSendListTableAdapter
        Return Me._tenthTableAdapter
    End Function
    
    Public Sub SetTweetsToSendListAdapter(ByVal value As TweetsToSendListTableAdapter)
        Me._tenthTableAdapter = value
    End Sub
    
    Public Function GetBackupDataSetOnError() As Boolean
        Return Me._backupDataSetBeforeUpdate
    End Function
    
    Public Sub SetBackupDataSetOnError(ByVal value As Boolean)
        Me._backupDataSetBeforeUpdate = value
    End Sub
    
    Public Function GetConnection() As Global.System.Data.IDbConnection
        If (Not (Me._connection) Is Nothing) Then
            Return Me._connection
        End If
        If ((Not (Me._firstTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._firstTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._firstTableAdapter.GetConnection()
        End If
        If ((Not (Me._dbTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._dbTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._dbTableAdapter.GetConnection()
        End If
        If ((Not (Me._recordTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._recordTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._recordTableAdapter.GetConnection()
        End If
        If ((Not (Me._itemTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._itemTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._itemTableAdapter.GetConnection()
        End If
        If ((Not (Me._ceTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._ceTableAdapter.Connection) Is Nothing)) Then
            Return Me._ceTableAdapter.Connection
        End If
        If ((Not (Me._newPicsTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._newPicsTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._newPicsTableAdapter.GetConnection()
        End If
        If ((Not (Me._sqlCeTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._sqlCeTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._sqlCeTableAdapter.GetConnection()
        End If
        If ((Not (Me._eighthTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._eighthTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._eighthTableAdapter.GetConnection()
        End If
        If ((Not (Me._ninthTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._ninthTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._ninthTableAdapter.GetConnection()
        End If
        If ((Not (Me._tenthTableAdapter) Is Nothing)  _
                    AndAlso (Not (Me._tenthTableAdapter.GetConnection()) Is Nothing)) Then
            Return Me._tenthTableAdapter.GetConnection()
        End If
        Return Nothing
    End Function
    
    Public Sub SetConnection(ByVal value As Global.System.Data.IDbConnection)
        Me._connection = value
    End Sub
    
    Public Function CountAdapters() As Integer
        Dim count As Integer = 0
        If (Not (Me._firstTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._dbTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._recordTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._itemTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._ceTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._newPicsTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._eighthTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._ninthTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._tenthTableAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        Return count
    End Function
    
    '''<summary>
    '''Update rows in top-down order.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function UpdateUpdatedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._firstTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetAccounts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._firstTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._dbTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetDownloadList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._dbTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._recordTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetFolders().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._recordTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._itemTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetLicences().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._itemTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._ceTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetMyCollection().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._ceTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._newPicsTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetNewPics().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._newPicsTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettings().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._sqlCeTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._eighthTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTags().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._eighthTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._ninthTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTexts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._ninthTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._tenthTableAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._tenthTableAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Insert rows in top-down order.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function UpdateInsertedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._firstTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetAccounts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._firstTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._dbTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetDownloadList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._dbTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._recordTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetFolders().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._recordTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._itemTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetLicences().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._itemTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._ceTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetMyCollection().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._ceTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._newPicsTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetNewPics().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._newPicsTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettings().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._sqlCeTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._eighthTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTags().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._eighthTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._ninthTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTexts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._ninthTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._tenthTableAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._tenthTableAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Delete rows in bottom-up order.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateDeletedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._tenthTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._tenthTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._ninthTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTexts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._ninthTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._eighthTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTags().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._eighthTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettings().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._sqlCeTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._newPicsTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetNewPics().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._newPicsTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._ceTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetMyCollection().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._ceTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._itemTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetLicences().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._itemTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._recordTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetFolders().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._recordTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._dbTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetDownloadList().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._dbTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._firstTableAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetAccounts().Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._firstTableAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Remove inserted rows that become updated rows after calling TableAdapter.Update(inserted rows) first
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function GetRealUpdatedRows(ByVal updatedRows() As Global.System.Data.DataRow, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Global.System.Data.DataRow()
        If ((updatedRows Is Nothing)  _
                    OrElse (updatedRows.Length < 1)) Then
            Return updatedRows
        End If
        If ((allAddedRows Is Nothing)  _
                    OrElse (allAddedRows.Count < 1)) Then
            Return updatedRows
        End If
        Dim realUpdatedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
        Dim i As Integer = 0
        Do While (i < updatedRows.Length)
            Dim row As Global.System.Data.DataRow = updatedRows(i)
            If (allAddedRows.Contains(row) = false) Then
                realUpdatedRows.Add(row)
            End If
            i = (i + 1)
        Loop
        Return realUpdatedRows.ToArray
    End Function
    
    '''<summary>
    '''Update all changes to the dataset.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function Update(ByVal dataSet As Global.WpfApplication1.DbDataSet) As Integer
        If (dataSet Is Nothing) Then
            Throw New Global.System.ArgumentNullException(ResourceStrings.DecodeString(-1084476139))
        End If
        If (dataSet.HasChanges = false) Then
            Return 0
        End If
        If ((Not (Me._firstTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._firstTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._dbTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._dbTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._recordTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._recordTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._itemTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._itemTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._ceTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._ceTableAdapter.Connection) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._newPicsTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._newPicsTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._sqlCeTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._sqlCeTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._eighthTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._eighthTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._ninthTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._ninthTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._tenthTableAdapter) Is Nothing)  _
                    AndAlso (Me.MatchesConnection(Me._tenthTableAdapter.GetConnection()) = false)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        Dim workConnection As Global.System.Data.IDbConnection = Me.GetConnection()
        If (workConnection Is Nothing) Then
            Throw New Global.System.ApplicationException(ResourceStrings.DecodeString(-1084476255))
        End If
        Dim workConnOpened As Boolean = false
        If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                    = Global.System.Data.ConnectionState.Broken) Then
            workConnection.Close
        End If
        If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
            workConnection.Open
            workConnOpened = true
        End If
        Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
        If (workTransaction Is Nothing) Then
            Throw New Global.System.ApplicationException(ResourceStrings.DecodeString(-1084476396))
        End If
        Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
        Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
        Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)()
        Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)()
        Dim result As Integer = 0
        Dim backupDataSet As Global.System.Data.DataSet = Nothing
        If Me.GetBackupDataSetOnError() Then
            backupDataSet = New Global.System.Data.DataSet()
            backupDataSet.Merge(dataSet)
        End If
        Try 
            '---- Prepare for update -----------
            '
            If (Not (Me._firstTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._firstTableAdapter, Me._firstTableAdapter.GetConnection())
                Me._firstTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._firstTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._firstTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._firstTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._firstTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._dbTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._dbTableAdapter, Me._dbTableAdapter.GetConnection())
                Me._dbTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._dbTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._dbTableAdapter.EnsureAdapter().AcceptChangesDuringUpdate Then
                    Me._dbTableAdapter.EnsureAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._dbTableAdapter.EnsureAdapter())
                End If
            End If
            If (Not (Me._recordTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._recordTableAdapter, Me._recordTableAdapter.GetConnection())
                Me._recordTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._recordTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._recordTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._recordTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._recordTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._itemTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._itemTableAdapter, Me._itemTableAdapter.GetConnection())
                Me._itemTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._itemTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._itemTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._itemTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._itemTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._ceTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._ceTableAdapter, Me._ceTableAdapter.Connection)
                Me._ceTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection)
                Me._ceTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction)
                If Me._ceTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._ceTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._ceTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._newPicsTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._newPicsTableAdapter, Me._newPicsTableAdapter.GetConnection())
                Me._newPicsTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._newPicsTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._newPicsTableAdapter.EnsureAdapter().AcceptChangesDuringUpdate Then
                    Me._newPicsTableAdapter.EnsureAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._newPicsTableAdapter.EnsureAdapter())
                End If
            End If
            If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._sqlCeTableAdapter, Me._sqlCeTableAdapter.GetConnection())
                Me._sqlCeTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._sqlCeTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._sqlCeTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._sqlCeTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._sqlCeTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._eighthTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._eighthTableAdapter, Me._eighthTableAdapter.GetConnection())
                Me._eighthTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eighthTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._eighthTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._eighthTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._eighthTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._ninthTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._ninthTableAdapter, Me._ninthTableAdapter.GetConnection())
                Me._ninthTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._ninthTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._ninthTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._ninthTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._ninthTableAdapter.GetAdapter())
                End If
            End If
            If (Not (Me._tenthTableAdapter) Is Nothing) Then
                revertConnections.Add(Me._tenthTableAdapter, Me._tenthTableAdapter.GetConnection())
                Me._tenthTableAdapter.SetConnection(CType(workConnection,Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._tenthTableAdapter.SetTransaction(CType(workTransaction,Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._tenthTableAdapter.GetAdapter().AcceptChangesDuringUpdate Then
                    Me._tenthTableAdapter.GetAdapter().AcceptChangesDuringUpdate = false
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._tenthTableAdapter.GetAdapter())
                End If
            End If
            '
            '---- Perform updates -----------
            '
            If (Me.GetUpdateOrder() = UpdateOrder.UpdateInsertDelete) Then
                result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
            Else
                result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
            End If
            result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
            '
            '---- Commit updates -----------
            '
            workTransaction.Commit
            If (0 < allAddedRows.Count) Then
                Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                allAddedRows.CopyTo(rows)
                Dim i As Integer = 0
                Do While (i < rows.Length)
                    Dim row As Global.System.Data.DataRow = rows(i)
                    row.AcceptChanges
                    i = (i + 1)
                Loop
            End If
            If (0 < allChangedRows.Count) Then
                Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                allChangedRows.CopyTo(rows)
                Dim i As Integer = 0
                Do While (i < rows.Length)
                    Dim row As Global.System.Data.DataRow = rows(i)
                    row.AcceptChanges
                    i = (i + 1)
                Loop
            End If
        Catch ex As Global.System.Exception
            workTransaction.Rollback
            '---- Restore the dataset -----------
            If Me.GetBackupDataSetOnError() Then
                dataSet.Clear
                dataSet.Merge(backupDataSet)
            Else
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        row.SetAdded
                        i = (i + 1)
                    Loop
                End If
            End If
            Throw ex
        Finally
            If workConnOpened Then
                workConnection.Close
            End If
            If (Not (Me._firstTableAdapter) Is Nothing) Then
                Me._firstTableAdapter.SetConnection(CType(revertConnections(Me._firstTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._firstTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._dbTableAdapter) Is Nothing) Then
                Me._dbTableAdapter.SetConnection(CType(revertConnections(Me._dbTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._dbTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._recordTableAdapter) Is Nothing) Then
                Me._recordTableAdapter.SetConnection(CType(revertConnections(Me._recordTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._recordTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._itemTableAdapter) Is Nothing) Then
                Me._itemTableAdapter.SetConnection(CType(revertConnections(Me._itemTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._itemTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._ceTableAdapter) Is Nothing) Then
                Me._ceTableAdapter.Connection = CType(revertConnections(Me._ceTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection)
                Me._ceTableAdapter.Transaction = Nothing
            End If
            If (Not (Me._newPicsTableAdapter) Is Nothing) Then
                Me._newPicsTableAdapter.SetConnection(CType(revertConnections(Me._newPicsTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._newPicsTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._sqlCeTableAdapter) Is Nothing) Then
                Me._sqlCeTableAdapter.SetConnection(CType(revertConnections(Me._sqlCeTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._sqlCeTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._eighthTableAdapter) Is Nothing) Then
                Me._eighthTableAdapter.SetConnection(CType(revertConnections(Me._eighthTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eighthTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._ninthTableAdapter) Is Nothing) Then
                Me._ninthTableAdapter.SetConnection(CType(revertConnections(Me._ninthTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._ninthTableAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._tenthTableAdapter) Is Nothing) Then
                Me._tenthTableAdapter.SetConnection(CType(revertConnections(Me._tenthTableAdapter),Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._tenthTableAdapter.SetTransaction(Nothing)
            End If
            If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                Dim i As Integer = 0
                Do While (i < adapters.Length)
                    Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                    adapter.AcceptChangesDuringUpdate = true
                    i = (i + 1)
                Loop
            End If
        End Try
        Return result
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub SortRows(ByVal rows() As Global.System.Data.DataRow, ByVal relation As Global.System.Data.DataRelation, ByVal childFirst As Boolean)
        Global.System.Array.Sort(Of Global.System.Data.DataRow)(rows, New RelationRowComparer(relation, childFirst))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Function MatchesConnection(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
        If (Not (Me._connection) Is Nothing) Then
            Return true
        End If
        If ((Me.GetConnection() Is Nothing)  _
                    OrElse (inputConnection Is Nothing)) Then
            Return true
        End If
        If Global.System.String.Equals(Me.GetConnection().ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
            Return true
        End If
        Return false
    End Function
    
    '''<summary>
    '''Used to sort self-referenced table's rows
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Private NotInheritable Class RelationRowComparer
        Implements Global.System.Collections.Generic.IComparer(Of Global.System.Data.DataRow)
        
        Private _relation As Global.System.Data.DataRelation
        
        Private _childFirst As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal relation As Global.System.Data.DataRelation, ByVal childFirst As Boolean)
            MyBase.New
            Me._relation = relation
            If childFirst Then
                Me._childFirst = -1
            Else
                Me._childFirst = 1
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Compare(ByVal row1 As Global.System.Data.DataRow, ByVal row2 As Global.System.Data.DataRow) As Integer Implements Global.System.Collections.Generic.IComparer(Of Global.System.Data.DataRow).Compare
            If Object.ReferenceEquals(row1, row2) Then
                Return 0
            End If
            If (row1 Is Nothing) Then
                Return -1
            End If
            If (row2 Is Nothing) Then
                Return 1
            End If
            
            '---- Get the root and depth of row1 and row2 -----
            '
            Dim depth1 As Integer = 0
            Dim depth2 As Integer
            Dim root1 As Global.System.Data.DataRow = Me.GetRoot(row1, depth1)
            depth2 = 0
            Dim root2 As Global.System.Data.DataRow = Me.GetRoot(row2, depth2)
            
            '---- Compare depth of row1 and row2 -----
            '
            If Object.ReferenceEquals(root1, root2) Then
                Return (Me._childFirst * depth1.CompareTo(depth2))
            End If
            If (root1.Table.Rows.IndexOf(root1) < root2.Table.Rows.IndexOf(root2)) Then
                Return -1
            End If
            Return 1
        End Function
        
        '''<summary>
        '''Walks up the parent rows through the relation, stopping at a row already seen.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Function GetRoot(ByVal row As Global.System.Data.DataRow, ByRef depth As Integer) As Global.System.Data.DataRow
            Dim visited As Global.System.Collections.Generic.HashSet(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.HashSet(Of Global.System.Data.DataRow)()
            Dim root As Global.System.Data.DataRow = row
            depth = 0
            visited.Add(root)
            Do
                Dim version As Global.System.Data.DataRowVersion = Global.System.Data.DataRowVersion.Default
                If (root.RowState = Global.System.Data.DataRowState.Deleted) Then
                    version = Global.System.Data.DataRowVersion.Original
                End If
                Dim parent As Global.System.Data.DataRow = root.GetParentRow(Me._relation, version)
                If ((parent Is Nothing) OrElse (visited.Add(parent) = false)) Then
                    Return root
                End If
                depth = (depth + 1)
                root = parent
            Loop
        End Function
    End Class
End Class

Public Enum UpdateOrder
    InsertUpdateDelete = 0
    UpdateInsertDelete = 1
End Enum
