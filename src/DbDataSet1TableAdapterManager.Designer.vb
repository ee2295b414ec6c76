Option Strict Off
Option Explicit On


<Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
Partial Public NotInheritable Class DbDataSet1TableAdapterManager
    Inherits Global.System.ComponentModel.Component
    
    Private _updateOrder As UpdateOrder
    
    Private _firstAdapter As AccountsTableAdapter
    
    Private _secondAdapter As DownloadListTableAdapter
    
    Private _thirdAdapter As FoldersTableAdapter
    
    Private _fourthAdapter As LicencesTableAdapter
    
    Private _fifthAdapter As DbDataSet1MyCollectionTableAdapter
    
    Private _sixthAdapter As DbDataSet1NewPicsTableAdapter
    
    Private _seventhAdapter As DbDataSet1RetweeterTableAdapter
    
    Private _eighthAdapter As DbDataSet1SystemSettingsTableAdapter
    
    Private _ninthAdapter As DbDataSet1TagsTableAdapter
    
    Private _tenthAdapter As DbDataSet1TextsTableAdapter
    
    Private _eleventhAdapter As DbDataSet1TweetsToSendListTableAdapter
    
    Private _keepBackup As Boolean
    
    Private _connection As Global.System.Data.IDbConnection
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Function GetUpdateOrder() As UpdateOrder
        Return Me._updateOrder
    End Function
    
    Public Sub SetUpdateOrder(ByVal value As UpdateOrder)
        Me._updateOrder = value
    End Sub
    
    Public Function GetAccountsAdapter() As AccountsTableAdapter
        Return Me._firstAdapter
    End Function
    
    Public Sub SetAccountsAdapter(ByVal value As AccountsTableAdapter)
        Me._firstAdapter = value
    End Sub
    
    Public Function GetDownloadListAdapter() As DownloadListTableAdapter
        Return Me._secondAdapter
    End Function
    
    Public Sub SetDownloadListAdapter(ByVal value As DownloadListTableAdapter)
        Me._secondAdapter = value
    End Sub
    
    Public Function GetFoldersAdapter() As FoldersTableAdapter
        Return Me._thirdAdapter
    End Function
    
    Public Sub SetFoldersAdapter(ByVal value As FoldersTableAdapter)
        Me._thirdAdapter = value
    End Sub
    
    Public Function GetLicencesAdapter() As LicencesTableAdapter
        Return Me._fourthAdapter
    End Function
    
    Public Sub SetLicencesAdapter(ByVal value As LicencesTableAdapter)
        Me._fourthAdapter = value
    End Sub
    
    Public Function GetMyCollectionAdapter() As DbDataSet1MyCollectionTableAdapter
        Return Me._fifthAdapter
    End Function
    
    Public Sub SetMyCollectionAdapter(ByVal value As DbDataSet1MyCollectionTableAdapter)
        Me._fifthAdapter = value
    End Sub
    
    Public Function GetNewPicsAdapter() As DbDataSet1NewPicsTableAdapter
        Return Me._sixthAdapter
    End Function
    
    Public Sub SetNewPicsAdapter(ByVal value As DbDataSet1NewPicsTableAdapter)
        Me._sixthAdapter = value
    End Sub
    
    Public Function GetRetweeterAdapter() As DbDataSet1RetweeterTableAdapter
        Return Me._seventhAdapter
    End Function
    
    Public Sub SetRetweeterAdapter(ByVal value As DbDataSet1RetweeterTableAdapter)
        Me._seventhAdapter = value
    End Sub
    
    Public Function GetSystemSettingsAdapter() As DbDataSet1SystemSettingsTableAdapter
        Return Me._eighthAdapter
    End Function
    
    Public Sub SetSystemSettingsAdapter(ByVal value As DbDataSet1SystemSettingsTableAdapter)
        Me._eighthAdapter = value
    End Sub
    
    Public Function GetTagsAdapter() As DbDataSet1TagsTableAdapter
        Return Me._ninthAdapter
    End Function
    
    Public Sub SetTagsAdapter(ByVal value As DbDataSet1TagsTableAdapter)
        Me._ninthAdapter = value
    End Sub
    
    Public Function GetTextsAdapter() As DbDataSet1TextsTableAdapter
        Return Me._tenthAdapter
    End Function
    
    Public Sub SetTextsAdapter(ByVal value As DbDataSet1TextsTableAdapter)
        Me._tenthAdapter = value
    End Sub
    
    Public Function GetTweetsToSendListAdapter() As DbDataSet1TweetsToSendListTableAdapter
        Return Me._eleventhAdapter
    End Function
    
    Public Sub SetTweetsToSendListAdapter(ByVal value As DbDataSet1TweetsToSendListTableAdapter)
        Me._eleventhAdapter = value
    End Sub
    
    Public Function GetKeepBackup() As Boolean
        Return Me._keepBackup
    End Function
    
    Public Sub SetKeepBackup(ByVal value As Boolean)
        Me._keepBackup = value
    End Sub
    
    Public Function GetConnection() As Global.System.Data.IDbConnection
        If (Not (Me._connection) Is Nothing) Then
            Return Me._connection
        End If
        If ((Not (Me._firstAdapter) Is Nothing)  _
                    AndAlso (Not (Me._firstAdapter.GetConnection) Is Nothing)) Then
            Return Me._firstAdapter.GetConnection
        End If
        If ((Not (Me._secondAdapter) Is Nothing)  _
                    AndAlso (Not (Me._secondAdapter.GetConnection) Is Nothing)) Then
            Return Me._secondAdapter.GetConnection
        End If
        If ((Not (Me._thirdAdapter) Is Nothing)  _
                    AndAlso (Not (Me._thirdAdapter.GetConnection) Is Nothing)) Then
            Return Me._thirdAdapter.GetConnection
        End If
        If ((Not (Me._fourthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._fourthAdapter.GetConnection) Is Nothing)) Then
            Return Me._fourthAdapter.GetConnection
        End If
        If ((Not (Me._fifthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._fifthAdapter.GetConnection) Is Nothing)) Then
            Return Me._fifthAdapter.GetConnection
        End If
        If ((Not (Me._sixthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._sixthAdapter.GetConnection) Is Nothing)) Then
            Return Me._sixthAdapter.GetConnection
        End If
        If ((Not (Me._seventhAdapter) Is Nothing)  _
                    AndAlso (Not (Me._seventhAdapter.GetConnection) Is Nothing)) Then
            Return Me._seventhAdapter.GetConnection
        End If
        If ((Not (Me._eighthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._eighthAdapter.GetConnection) Is Nothing)) Then
            Return Me._eighthAdapter.GetConnection
        End If
        If ((Not (Me._ninthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._ninthAdapter.GetConnection) Is Nothing)) Then
            Return Me._ninthAdapter.GetConnection
        End If
        If ((Not (Me._tenthAdapter) Is Nothing)  _
                    AndAlso (Not (Me._tenthAdapter.GetConnection) Is Nothing)) Then
            Return Me._tenthAdapter.GetConnection
        End If
        If ((Not (Me._eleventhAdapter) Is Nothing)  _
                    AndAlso (Not (Me._eleventhAdapter.GetConnection) Is Nothing)) Then
            Return Me._eleventhAdapter.GetConnection
        End If
        Return Nothing
    End Function
    
    Public Sub SetConnection(ByVal value As Global.System.Data.IDbConnection)
        Me._connection = value
    End Sub
    
    Public Function CountAdapters() As Integer
        Dim count As Integer = 0
        If (Not (Me._firstAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._secondAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._thirdAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._fourthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._fifthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._sixthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._seventhAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._eighthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._ninthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._tenthAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        If (Not (Me._eleventhAdapter) Is Nothing) Then
            count = (count + 1)
        End If
        Return count
    End Function
    
    '''<summary>
    '''Update rows in top-down order.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateUpdatedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet1, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._firstAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetAccountsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._firstAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._secondAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetDownloadListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._secondAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._thirdAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetFoldersTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._thirdAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._fourthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetLicencesTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._fourthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._fifthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetMyCollectionTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._fifthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._sixthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetNewPicsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._sixthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._seventhAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetRetweeterTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._seventhAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._eighthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettingsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._eighthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._ninthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTagsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._ninthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._tenthAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTextsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._tenthAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        If (Not (Me._eleventhAdapter) Is Nothing) Then
            Dim updatedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
            If ((Not (updatedRows) Is Nothing)  _
                        AndAlso (0 < updatedRows.Length)) Then
                result = (result + Me._eleventhAdapter.UpdateRows(updatedRows))
                allChangedRows.AddRange(updatedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Insert rows in top-down order.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function UpdateInsertedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet1, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._firstAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetAccountsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._firstAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._secondAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetDownloadListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._secondAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._thirdAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetFoldersTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._thirdAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._fourthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetLicencesTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._fourthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._fifthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetMyCollectionTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._fifthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._sixthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetNewPicsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._sixthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._seventhAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetRetweeterTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._seventhAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._eighthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettingsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._eighthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._ninthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTagsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._ninthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._tenthAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTextsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._tenthAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        If (Not (Me._eleventhAdapter) Is Nothing) Then
            Dim addedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            If ((Not (addedRows) Is Nothing)  _
                        AndAlso (0 < addedRows.Length)) Then
                result = (result + Me._eleventhAdapter.UpdateRows(addedRows))
                allAddedRows.AddRange(addedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Delete rows in bottom-up order.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function UpdateDeletedRows(ByVal dataSet As Global.WpfApplication1.DbDataSet1, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
        Dim result As Integer = 0
        If (Not (Me._eleventhAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTweetsToSendListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._eleventhAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._tenthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTextsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._tenthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._ninthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetTagsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._ninthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._eighthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetSystemSettingsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._eighthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._seventhAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetRetweeterTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._seventhAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._sixthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetNewPicsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._sixthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._fifthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetMyCollectionTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._fifthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._fourthAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetLicencesTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._fourthAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._thirdAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetFoldersTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._thirdAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._secondAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetDownloadListTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._secondAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        If (Not (Me._firstAdapter) Is Nothing) Then
            Dim deletedRows() As Global.System.Data.DataRow = dataSet.GetAccountsTable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            If ((Not (deletedRows) Is Nothing)  _
                        AndAlso (0 < deletedRows.Length)) Then
                result = (result + Me._firstAdapter.UpdateRows(deletedRows))
                allChangedRows.AddRange(deletedRows)
            End If
        End If
        Return result
    End Function
    
    '''<summary>
    '''Remove inserted rows that become updated rows after calling TableAdapter.Update(inserted rows) first
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        For i As Integer = 0 To updatedRows.Length - 1
            Dim row As Global.System.Data.DataRow = updatedRows(i)
            If (allAddedRows.Contains(row) = False) Then
                realUpdatedRows.Add(row)
            End If
        Next
        Return realUpdatedRows.ToArray
    End Function
    
    '''<summary>
    '''Update all changes to the dataset.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function Update(ByVal dataSet As Global.WpfApplication1.DbDataSet1) As Integer
        If (dataSet Is Nothing) Then
            Throw New Global.System.ArgumentNullException(ResourceStrings.DecodeString(-1084476139))
        End If
        If (dataSet.HasChanges = False) Then
            Return 0
        End If
        If ((Not (Me._firstAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._firstAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._secondAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._secondAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._thirdAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._thirdAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._fourthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._fourthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._fifthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._fifthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._sixthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._sixthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._seventhAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._seventhAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._eighthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._eighthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._ninthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._ninthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._tenthAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._tenthAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        If ((Not (Me._eleventhAdapter) Is Nothing)  _
                    AndAlso (Me.ConnectionMatches(Me._eleventhAdapter.GetConnection) = False)) Then
            Throw New Global.System.ArgumentException(ResourceStrings.DecodeString(-1084476153))
        End If
        Dim workConnection As Global.System.Data.IDbConnection = Me.GetConnection
        If (workConnection Is Nothing) Then
            Throw New Global.System.ApplicationException(ResourceStrings.DecodeString(-1084476255))
        End If
        Dim workConnOpened As Boolean = False
        If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                    = Global.System.Data.ConnectionState.Broken) Then
            workConnection.Close()
        End If
        If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
            workConnection.Open()
            workConnOpened = True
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
        If Me.GetKeepBackup Then
            backupDataSet = New Global.System.Data.DataSet()
            backupDataSet.Merge(dataSet)
        End If
        Try
            '---- Prepare for update -----------
            '
            If (Not (Me._firstAdapter) Is Nothing) Then
                revertConnections.Add(Me._firstAdapter, Me._firstAdapter.GetConnection)
                Me._firstAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._firstAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._firstAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._firstAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._firstAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._secondAdapter) Is Nothing) Then
                revertConnections.Add(Me._secondAdapter, Me._secondAdapter.GetConnection)
                Me._secondAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._secondAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._secondAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._secondAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._secondAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._thirdAdapter) Is Nothing) Then
                revertConnections.Add(Me._thirdAdapter, Me._thirdAdapter.GetConnection)
                Me._thirdAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._thirdAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._thirdAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._thirdAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._thirdAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._fourthAdapter) Is Nothing) Then
                revertConnections.Add(Me._fourthAdapter, Me._fourthAdapter.GetConnection)
                Me._fourthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._fourthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._fourthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._fourthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._fourthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._fifthAdapter) Is Nothing) Then
                revertConnections.Add(Me._fifthAdapter, Me._fifthAdapter.GetConnection)
                Me._fifthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._fifthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._fifthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._fifthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._fifthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._sixthAdapter) Is Nothing) Then
                revertConnections.Add(Me._sixthAdapter, Me._sixthAdapter.GetConnection)
                Me._sixthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._sixthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._sixthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._sixthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._sixthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._seventhAdapter) Is Nothing) Then
                revertConnections.Add(Me._seventhAdapter, Me._seventhAdapter.GetConnection)
                Me._seventhAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._seventhAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._seventhAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._seventhAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._seventhAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._eighthAdapter) Is Nothing) Then
                revertConnections.Add(Me._eighthAdapter, Me._eighthAdapter.GetConnection)
                Me._eighthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eighthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._eighthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._eighthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._eighthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._ninthAdapter) Is Nothing) Then
                revertConnections.Add(Me._ninthAdapter, Me._ninthAdapter.GetConnection)
                Me._ninthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._ninthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._ninthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._ninthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._ninthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._tenthAdapter) Is Nothing) Then
                revertConnections.Add(Me._tenthAdapter, Me._tenthAdapter.GetConnection)
                Me._tenthAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._tenthAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._tenthAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._tenthAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._tenthAdapter.GetAdapter)
                End If
            End If
            If (Not (Me._eleventhAdapter) Is Nothing) Then
                revertConnections.Add(Me._eleventhAdapter, Me._eleventhAdapter.GetConnection)
                Me._eleventhAdapter.SetConnection(CType(workConnection, Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eleventhAdapter.SetTransaction(CType(workTransaction, Global.System.Data.SqlServerCe.SqlCeTransaction))
                If Me._eleventhAdapter.GetAdapter.AcceptChangesDuringUpdate Then
                    Me._eleventhAdapter.GetAdapter.AcceptChangesDuringUpdate = False
                    adaptersWithAcceptChangesDuringUpdate.Add(Me._eleventhAdapter.GetAdapter)
                End If
            End If
            '
            '---- Perform updates -----------
            '
            If (Me.GetUpdateOrder = UpdateOrder.UpdateInsertDelete) Then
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
            workTransaction.Commit()
            If (0 < allAddedRows.Count) Then
                Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                allAddedRows.CopyTo(rows)
                For i As Integer = 0 To rows.Length - 1
                    Dim row As Global.System.Data.DataRow = rows(i)
                    row.AcceptChanges()
                Next
            End If
            If (0 < allChangedRows.Count) Then
                Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                allChangedRows.CopyTo(rows)
                For i As Integer = 0 To rows.Length - 1
                    Dim row As Global.System.Data.DataRow = rows(i)
                    row.AcceptChanges()
                Next
            End If
        Catch ex As Global.System.Exception
            workTransaction.Rollback()
            '---- Restore the dataset -----------
            If Me.GetKeepBackup Then
                dataSet.Clear()
                dataSet.Merge(backupDataSet)
            Else
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    For i As Integer = 0 To rows.Length - 1
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges()
                        row.SetAdded()
                    Next
                End If
            End If
            Throw ex
        Finally
            If workConnOpened Then
                workConnection.Close()
            End If
            If (Not (Me._firstAdapter) Is Nothing) Then
                Me._firstAdapter.SetConnection(CType(revertConnections(Me._firstAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._firstAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._secondAdapter) Is Nothing) Then
                Me._secondAdapter.SetConnection(CType(revertConnections(Me._secondAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._secondAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._thirdAdapter) Is Nothing) Then
                Me._thirdAdapter.SetConnection(CType(revertConnections(Me._thirdAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._thirdAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._fourthAdapter) Is Nothing) Then
                Me._fourthAdapter.SetConnection(CType(revertConnections(Me._fourthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._fourthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._fifthAdapter) Is Nothing) Then
                Me._fifthAdapter.SetConnection(CType(revertConnections(Me._fifthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._fifthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._sixthAdapter) Is Nothing) Then
                Me._sixthAdapter.SetConnection(CType(revertConnections(Me._sixthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._sixthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._seventhAdapter) Is Nothing) Then
                Me._seventhAdapter.SetConnection(CType(revertConnections(Me._seventhAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._seventhAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._eighthAdapter) Is Nothing) Then
                Me._eighthAdapter.SetConnection(CType(revertConnections(Me._eighthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eighthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._ninthAdapter) Is Nothing) Then
                Me._ninthAdapter.SetConnection(CType(revertConnections(Me._ninthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._ninthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._tenthAdapter) Is Nothing) Then
                Me._tenthAdapter.SetConnection(CType(revertConnections(Me._tenthAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._tenthAdapter.SetTransaction(Nothing)
            End If
            If (Not (Me._eleventhAdapter) Is Nothing) Then
                Me._eleventhAdapter.SetConnection(CType(revertConnections(Me._eleventhAdapter), Global.System.Data.SqlServerCe.SqlCeConnection))
                Me._eleventhAdapter.SetTransaction(Nothing)
            End If
            If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                For i As Integer = 0 To adapters.Length - 1
                    Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                    adapter.AcceptChangesDuringUpdate = True
                Next
            End If
        End Try
        Return result
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub SortRows(ByVal rows() As Global.System.Data.DataRow, ByVal relation As Global.System.Data.DataRelation, ByVal childFirst As Boolean)
        Global.System.Array.Sort(Of Global.System.Data.DataRow)(rows, New RowComparer(relation, childFirst))
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Function ConnectionMatches(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
        If (Not (Me._connection) Is Nothing) Then
            Return True
        End If
        If ((Me.GetConnection Is Nothing)  _
                    OrElse (inputConnection Is Nothing)) Then
            Return True
        End If
        If String.Equals(Me.GetConnection.ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
            Return True
        End If
        Return False
    End Function
    
    '''<summary>
    '''Used to sort self-referenced table's rows
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Private NotInheritable Class RowComparer
        Implements Global.System.Collections.Generic.IComparer(Of Global.System.Data.DataRow)
        
        Private _relation As Global.System.Data.DataRelation
        
        Private _childFirst As Integer
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal relation As Global.System.Data.DataRelation, ByVal childFirst As Boolean)
            MyBase.New
            Me._relation = relation
            If childFirst Then
                Me._childFirst = -1
            Else
                Me._childFirst = 1
            End If
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            Dim distance1 As Integer = 0
            Dim root1 As Global.System.Data.DataRow = Me.GetRoot(row1, distance1)
            Dim distance2 As Integer = 0
            Dim root2 As Global.System.Data.DataRow = Me.GetRoot(row2, distance2)
            If Object.ReferenceEquals(root1, root2) Then
                Return (Me._childFirst * distance1.CompareTo(distance2))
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
