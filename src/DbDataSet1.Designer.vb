Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DbDataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public NotInheritable Class DbDataSet1
    Inherits Global.System.Data.DataSet
    
    Private _accountsTable As AccountsDataTable
    
    Private _downloadListTable As DownloadListDataTable
    
    Private _foldersTable As FoldersTable
    
    Private _licencesTable As LicencesTable
    
    Private _myCollectionTable As MyCollectionTable
    
    Private _newPicsTable As NewPicsDataTable
    
    Private _retweeterTable As RetweeterDataTable
    
    Private _systemSettingsTable As SystemSettingsDataTable
    
    Private _tagsTable As TagsDataTable
    
    Private _textsTable As TextsDataTable
    
    Private _tweetsToSendListTable As TweetsToSendListDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitializeSchema
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.BindTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
            AddHandler Me.GetTables().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue(ResourceStrings.DecodeString(-1084483303), GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084487814))) Is Nothing) Then
                MyBase.Tables.Add(New AccountsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084487814))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084487022))) Is Nothing) Then
                MyBase.Tables.Add(New DownloadListDataTable(ds.Tables(ResourceStrings.DecodeString(-1084487022))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084489355))) Is Nothing) Then
                MyBase.Tables.Add(New FoldersTable(ds.Tables(ResourceStrings.DecodeString(-1084489355))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084485623))) Is Nothing) Then
                MyBase.Tables.Add(New LicencesTable(ds.Tables(ResourceStrings.DecodeString(-1084485623))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084481637))) Is Nothing) Then
                MyBase.Tables.Add(New MyCollectionTable(ds.Tables(ResourceStrings.DecodeString(-1084481637))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084481761))) Is Nothing) Then
                MyBase.Tables.Add(New NewPicsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084481761))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084479591))) Is Nothing) Then
                MyBase.Tables.Add(New RetweeterDataTable(ds.Tables(ResourceStrings.DecodeString(-1084479591))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084482231))) Is Nothing) Then
                MyBase.Tables.Add(New SystemSettingsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084482231))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084488674))) Is Nothing) Then
                MyBase.Tables.Add(New TagsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084488674))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084483717))) Is Nothing) Then
                MyBase.Tables.Add(New TextsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084483717))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084482934))) Is Nothing) Then
                MyBase.Tables.Add(New TweetsToSendListDataTable(ds.Tables(ResourceStrings.DecodeString(-1084482934))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTableBindings
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetAccountsTable() As AccountsDataTable
        Return Me._accountsTable
    End Function
    
    Public Function GetDownloadListTable() As DownloadListDataTable
        Return Me._downloadListTable
    End Function
    
    Public Function GetFoldersTable() As FoldersTable
        Return Me._foldersTable
    End Function
    
    Public Function GetLicencesTable() As LicencesTable
        Return Me._licencesTable
    End Function
    
    Public Function GetMyCollectionTable() As MyCollectionTable
        Return Me._myCollectionTable
    End Function
    
    Public Function GetNewPicsTable() As NewPicsDataTable
        Return Me._newPicsTable
    End Function
    
    Public Function GetRetweeterTable() As RetweeterDataTable
        Return Me._retweeterTable
    End Function
    
    Public Function GetSystemSettingsTable() As SystemSettingsDataTable
        Return Me._systemSettingsTable
    End Function
    
    Public Function GetTagsTable() As TagsDataTable
        Return Me._tagsTable
    End Function
    
    Public Function GetTextsTable() As TextsDataTable
        Return Me._textsTable
    End Function
    
    Public Function GetTweetsToSendListTable() As TweetsToSendListDataTable
        Return Me._tweetsToSendListTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Function GetTables() As Global.System.Data.DataTableCollection
        Return MyBase.Tables
    End Function
    
    Public Function GetRelations() As Global.System.Data.DataRelationCollection
        Return MyBase.Relations
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitializeSchema
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DbDataSet1 = CType(MyBase.Clone,DbDataSet1)
        cln.RefreshTableBindings
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084487814))) Is Nothing) Then
                MyBase.Tables.Add(New AccountsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084487814))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084487022))) Is Nothing) Then
                MyBase.Tables.Add(New DownloadListDataTable(ds.Tables(ResourceStrings.DecodeString(-1084487022))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084489355))) Is Nothing) Then
                MyBase.Tables.Add(New FoldersTable(ds.Tables(ResourceStrings.DecodeString(-1084489355))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084485623))) Is Nothing) Then
                MyBase.Tables.Add(New LicencesTable(ds.Tables(ResourceStrings.DecodeString(-1084485623))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084481637))) Is Nothing) Then
                MyBase.Tables.Add(New MyCollectionTable(ds.Tables(ResourceStrings.DecodeString(-1084481637))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084481761))) Is Nothing) Then
                MyBase.Tables.Add(New NewPicsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084481761))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084479591))) Is Nothing) Then
                MyBase.Tables.Add(New RetweeterDataTable(ds.Tables(ResourceStrings.DecodeString(-1084479591))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084482231))) Is Nothing) Then
                MyBase.Tables.Add(New SystemSettingsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084482231))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084488674))) Is Nothing) Then
                MyBase.Tables.Add(New TagsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084488674))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084483717))) Is Nothing) Then
                MyBase.Tables.Add(New TextsDataTable(ds.Tables(ResourceStrings.DecodeString(-1084483717))))
            End If
            If (Not (ds.Tables(ResourceStrings.DecodeString(-1084482934))) Is Nothing) Then
                MyBase.Tables.Add(New TweetsToSendListDataTable(ds.Tables(ResourceStrings.DecodeString(-1084482934))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTableBindings
        Else
            Me.ReadXml(reader)
            Me.RefreshTableBindings
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub RefreshTableBindings()
        Me.BindTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        Me._accountsTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084487814)),AccountsDataTable)
        If (initTable = true) Then
            If (Not (Me._accountsTable) Is Nothing) Then
                Me._accountsTable.InitVars
            End If
        End If
        Me._downloadListTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084487022)),DownloadListDataTable)
        If (initTable = true) Then
            If (Not (Me._downloadListTable) Is Nothing) Then
                Me._downloadListTable.InitVars
            End If
        End If
        Me._foldersTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084489355)),FoldersTable)
        If (initTable = true) Then
            If (Not (Me._foldersTable) Is Nothing) Then
                Me._foldersTable.InitVars
            End If
        End If
        Me._licencesTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084485623)),LicencesTable)
        If (initTable = true) Then
            If (Not (Me._licencesTable) Is Nothing) Then
                Me._licencesTable.InitVars
            End If
        End If
        Me._myCollectionTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084481637)),MyCollectionTable)
        If (initTable = true) Then
            If (Not (Me._myCollectionTable) Is Nothing) Then
                Me._myCollectionTable.InitColumns
            End If
        End If
        Me._newPicsTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084481761)),NewPicsDataTable)
        If (initTable = true) Then
            If (Not (Me._newPicsTable) Is Nothing) Then
                Me._newPicsTable.BindColumns
            End If
        End If
        Me._retweeterTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084479591)),RetweeterDataTable)
        If (initTable = true) Then
            If (Not (Me._retweeterTable) Is Nothing) Then
                Me._retweeterTable.InitVars
            End If
        End If
        Me._systemSettingsTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084482231)),SystemSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me._systemSettingsTable) Is Nothing) Then
                Me._systemSettingsTable.InitVars
            End If
        End If
        Me._tagsTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084488674)),TagsDataTable)
        If (initTable = true) Then
            If (Not (Me._tagsTable) Is Nothing) Then
                Me._tagsTable.InitVars
            End If
        End If
        Me._textsTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084483717)),TextsDataTable)
        If (initTable = true) Then
            If (Not (Me._textsTable) Is Nothing) Then
                Me._textsTable.InitColumns
            End If
        End If
        Me._tweetsToSendListTable = CType(MyBase.Tables(ResourceStrings.DecodeString(-1084482934)),TweetsToSendListDataTable)
        If (initTable = true) Then
            If (Not (Me._tweetsToSendListTable) Is Nothing) Then
                Me._tweetsToSendListTable.BindColumns
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitializeSchema()
        Me.DataSetName = ResourceStrings.DecodeString(-1084480097)
        Me.Prefix = String.Empty
        Me.Namespace = ResourceStrings.DecodeString(-1084480116)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._accountsTable = New AccountsDataTable()
        MyBase.Tables.Add(Me._accountsTable)
        Me._downloadListTable = New DownloadListDataTable()
        MyBase.Tables.Add(Me._downloadListTable)
        Me._foldersTable = New FoldersTable()
        MyBase.Tables.Add(Me._foldersTable)
        Me._licencesTable = New LicencesTable()
        MyBase.Tables.Add(Me._licencesTable)
        Me._myCollectionTable = New MyCollectionTable()
        MyBase.Tables.Add(Me._myCollectionTable)
        Me._newPicsTable = New NewPicsDataTable()
        MyBase.Tables.Add(Me._newPicsTable)
        Me._retweeterTable = New RetweeterDataTable()
        MyBase.Tables.Add(Me._retweeterTable)
        Me._systemSettingsTable = New SystemSettingsDataTable()
        MyBase.Tables.Add(Me._systemSettingsTable)
        Me._tagsTable = New TagsDataTable()
        MyBase.Tables.Add(Me._tagsTable)
        Me._textsTable = New TextsDataTable()
        MyBase.Tables.Add(Me._textsTable)
        Me._tweetsToSendListTable = New TweetsToSendListDataTable()
        MyBase.Tables.Add(Me._tweetsToSendListTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAccounts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDownloadList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFolders() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLicences() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMyCollection() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNewPics() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRetweeter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSystemSettings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTags() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTexts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTweetsToSendList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub OnTablesCollectionChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.RefreshTableBindings
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DbDataSet1 = New DbDataSet1()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub AccountsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccountsRowChangeEvent)
    Public Delegate Sub DownloadListRowChangeEventHandler(ByVal sender As Object, ByVal e As DownloadListRowChangeEvent)
    Public Delegate Sub FoldersRowChangeEventHandler(ByVal sender As Object, ByVal e As FoldersRowChangeEvent)
    Public Delegate Sub LicencesRowChangeEventHandler(ByVal sender As Object, ByVal e As LicencesRowChangeEvent)
    Public Delegate Sub MyCollectionRowChangeEventHandler(ByVal sender As Object, ByVal e As MyCollectionRowChangeEvent)
    Public Delegate Sub NewPicsRowChangeEventHandler(ByVal sender As Object, ByVal e As NewPicsRowChangeEvent)
    Public Delegate Sub RetweeterRowChangeEventHandler(ByVal sender As Object, ByVal e As RetweeterRowChangeEvent)
    Public Delegate Sub SystemSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SystemSettingsRowChangeEvent)
    Public Delegate Sub TagsRowChangeEventHandler(ByVal sender As Object, ByVal e As TagsRowChangeEvent)
    Public Delegate Sub TextsRowChangeEventHandler(ByVal sender As Object, ByVal e As TextsRowChangeEvent)
    Public Delegate Sub TweetsToSendListRowChangeHandler(ByVal sender As Object, ByVal e As TweetsToSendListRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class AccountsDataTable
        Inherits Global.System.Data.TypedTableBase(Of accountsRow)
        
        Private _accountsColumn1 As Global.System.Data.DataColumn
        
        Private _accountsColumn2 As Global.System.Data.DataColumn
        
        Private _accountsColumn3 As Global.System.Data.DataColumn
        
        Private _accountsColumn4 As Global.System.Data.DataColumn
        
        Private _accountsColumn5 As Global.System.Data.DataColumn
        
        Private _accountsColumn6 As Global.System.Data.DataColumn
        
        Private _accountsColumn7 As Global.System.Data.DataColumn
        
        Private _accountsColumn8 As Global.System.Data.DataColumn
        
        Private _accountsColumn9 As Global.System.Data.DataColumn
        
        Private _accountsColumn10 As Global.System.Data.DataColumn
        
        Private _accountsColumn11 As Global.System.Data.DataColumn
        
        Private _accountsColumn12 As Global.System.Data.DataColumn
        
        Private _rowChanging As AccountsRowChangeEventHandler
        
        Private _rowChanged As AccountsRowChangeEventHandler
        
        Private _rowDeleting As AccountsRowChangeEventHandler
        
        Private _rowDeleted As AccountsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.DecodeString(-1084487814)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountsDataTable = CType(MyBase.Clone,AccountsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountsDataTable()
        End Function
        
        Public Function GetIdColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn1
        End Function
        
        Public Function GetScreenNameColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn2
        End Function
        
        Public Function GetUserIdColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn3
        End Function
        
        Public Function GetAccessTokenColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn4
        End Function
        
        Public Function GetOAuthTokenColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn5
        End Function
        
        Public Function GetLicenceKeyColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn6
        End Function
        
        Public Function GetQueueTimerEnableColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn7
        End Function
        
        Public Function GetQueueTimerIntervalColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn8
        End Function
        
        Public Function GetStatusColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn9
        End Function
        
        Public Function GetRetweetTimerEnableColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn10
        End Function
        
        Public Function GetRetweetTimerIntervalColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn11
        End Function
        
        Public Function GetRandomQueueColumn() As Global.System.Data.DataColumn
            Return Me._accountsColumn12
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._accountsColumn1 = MyBase.Columns("id")
            Me._accountsColumn2 = MyBase.Columns("screenName")
            Me._accountsColumn3 = MyBase.Columns("userId")
            Me._accountsColumn4 = MyBase.Columns("AccessToken")
            Me._accountsColumn5 = MyBase.Columns("OAuthToken")
            Me._accountsColumn6 = MyBase.Columns("licenceKey")
            Me._accountsColumn7 = MyBase.Columns("queueTimerEnable")
            Me._accountsColumn8 = MyBase.Columns("queueTimerInterval")
            Me._accountsColumn9 = MyBase.Columns("status")
            Me._accountsColumn10 = MyBase.Columns("retweetTimerEnable")
            Me._accountsColumn11 = MyBase.Columns("retweetTimerInterval")
            Me._accountsColumn12 = MyBase.Columns("randomQueue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._accountsColumn1 = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn1)
            Me._accountsColumn2 = New Global.System.Data.DataColumn("screenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn2)
            Me._accountsColumn3 = New Global.System.Data.DataColumn("userId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn3)
            Me._accountsColumn4 = New Global.System.Data.DataColumn("AccessToken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn4)
            Me._accountsColumn5 = New Global.System.Data.DataColumn("OAuthToken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn5)
            Me._accountsColumn6 = New Global.System.Data.DataColumn("licenceKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn6)
            Me._accountsColumn7 = New Global.System.Data.DataColumn("queueTimerEnable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn7)
            Me._accountsColumn8 = New Global.System.Data.DataColumn("queueTimerInterval", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn8)
            Me._accountsColumn9 = New Global.System.Data.DataColumn("status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn9)
            Me._accountsColumn10 = New Global.System.Data.DataColumn("retweetTimerEnable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn10)
            Me._accountsColumn11 = New Global.System.Data.DataColumn("retweetTimerInterval", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn11)
            Me._accountsColumn12 = New Global.System.Data.DataColumn("randomQueue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountsColumn12)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._accountsColumn1}, true))
            Me._accountsColumn1.AutoIncrement = true
            Me._accountsColumn1.AutoIncrementSeed = -1
            Me._accountsColumn1.AutoIncrementStep = -1
            Me._accountsColumn1.AllowDBNull = false
            Me._accountsColumn1.ReadOnly = true
            Me._accountsColumn1.Unique = true
            Me._accountsColumn12.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New accountsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(accountsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChanged) Is Nothing) Then
                Me._rowChanged.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChanging) Is Nothing) Then
                Me._rowChanging.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeleted) Is Nothing) Then
                Me._rowDeleted.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeleting) Is Nothing) Then
                Me._rowDeleting.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class AccountsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _row As accountsRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As accountsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public NotInheritable Class DownloadListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _row As downloadListRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As downloadListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class DownloadListDataTable
        Inherits Global.System.Data.TypedTableBase(Of downloadListRow)
        
        Private _downloadListColumn1 As Global.System.Data.DataColumn
        
        Private _downloadListColumn2 As Global.System.Data.DataColumn
        
        Private _downloadListColumn3 As Global.System.Data.DataColumn
        
        Private _rowChanging As DownloadListRowChangeEventHandler
        
        Private _rowChanged As DownloadListRowChangeEventHandler
        
        Private _rowDeleting As DownloadListRowChangeEventHandler
        
        Private _rowDeleted As DownloadListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.DecodeString(-1084487022)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DownloadListDataTable = CType(MyBase.Clone,DownloadListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DownloadListDataTable()
        End Function
        
        Public Function GetIdColumn() As Global.System.Data.DataColumn
            Return Me._downloadListColumn1
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._downloadListColumn1 = MyBase.Columns("id")
            Me._downloadListColumn2 = MyBase.Columns("downloadUrl")
            Me._downloadListColumn3 = MyBase.Columns("downloadState")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._downloadListColumn1 = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadListColumn1)
            Me._downloadListColumn2 = New Global.System.Data.DataColumn("downloadUrl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadListColumn2)
            Me._downloadListColumn3 = New Global.System.Data.DataColumn("downloadState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadListColumn3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._downloadListColumn1}, true))
            Me._downloadListColumn1.AutoIncrement = true
            Me._downloadListColumn1.AutoIncrementSeed = -1
            Me._downloadListColumn1.AutoIncrementStep = -1
            Me._downloadListColumn1.AllowDBNull = false
            Me._downloadListColumn1.ReadOnly = true
            Me._downloadListColumn1.Unique = true
            Me._downloadListColumn2.AllowDBNull = false
            Me._downloadListColumn3.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New downloadListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(downloadListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChanged) Is Nothing) Then
                Me._rowChanged.Invoke(Me, New DownloadListRowChangeEvent(CType(e.Row,downloadListRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
