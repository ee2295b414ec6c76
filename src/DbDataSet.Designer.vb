Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DbDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public NotInheritable Class DbDataSet
    Inherits Global.System.Data.DataSet
    
    Private _accounts As AccountsDataTable
    
    Private _downloadList As DownloadListTable
    
    Private _folders As FoldersDataTable
    
    Private _licences As LicencesDataTable
    
    Private _myCollection As MyCollectionDataTable
    
    Private _newPics As NewPicsDataTable
    
    Private _systemSettings As SystemSettingsDataTable
    
    Private _tags As TagsDataTable
    
    Private _texts As TextsDataTable
    
    Private _tweetsToSendList As TweetsToSendListDataTable
    
    Private _schemaMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitializeSchema
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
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
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
            AddHandler Me.GetTables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("accounts")) Is Nothing) Then
                MyBase.Tables.Add(New AccountsDataTable(ds.Tables("accounts")))
            End If
            If (Not (ds.Tables("downloadList")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadListTable(ds.Tables("downloadList")))
            End If
            If (Not (ds.Tables("reviewsText")) Is Nothing) Then
                MyBase.Tables.Add(New FoldersDataTable(ds.Tables("reviewsText")))
            End If
            If (Not (ds.Tables("twitterAccounts")) Is Nothing) Then
                MyBase.Tables.Add(New LicencesDataTable(ds.Tables("twitterAccounts")))
            End If
            If (Not (ds.Tables("usersList")) Is Nothing) Then
                MyBase.Tables.Add(New MyCollectionDataTable(ds.Tables("usersList")))
            End If
            If (Not (ds.Tables("pagesList")) Is Nothing) Then
                MyBase.Tables.Add(New NewPicsDataTable(ds.Tables("pagesList")))
            End If
            If (Not (ds.Tables("profilesList")) Is Nothing) Then
                MyBase.Tables.Add(New SystemSettingsDataTable(ds.Tables("profilesList")))
            End If
            If (Not (ds.Tables("userpicAdjust")) Is Nothing) Then
                MyBase.Tables.Add(New TagsDataTable(ds.Tables("userpicAdjust")))
            End If
            If (Not (ds.Tables("reviewsDownloaded")) Is Nothing) Then
                MyBase.Tables.Add(New TextsDataTable(ds.Tables("reviewsDownloaded")))
            End If
            If (Not (ds.Tables("reviewsOn")) Is Nothing) Then
                MyBase.Tables.Add(New TweetsToSendListDataTable(ds.Tables("reviewsOn")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.ResetTableBindings
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetAccounts() As AccountsDataTable
        Return Me._accounts
    End Function
    
    Public Function GetDownloadList() As DownloadListTable
        Return Me._downloadList
    End Function
    
    Public Function GetFolders() As FoldersDataTable
        Return Me._folders
    End Function
    
    Public Function GetLicences() As LicencesDataTable
        Return Me._licences
    End Function
    
    Public Function GetMyCollection() As MyCollectionDataTable
        Return Me._myCollection
    End Function
    
    Public Function GetNewPics() As NewPicsDataTable
        Return Me._newPics
    End Function
    
    Public Function GetSystemSettings() As SystemSettingsDataTable
        Return Me._systemSettings
    End Function
    
    Public Function GetTags() As TagsDataTable
        Return Me._tags
    End Function
    
    Public Function GetTexts() As TextsDataTable
        Return Me._texts
    End Function
    
    Public Function GetTweetsToSendList() As TweetsToSendListDataTable
        Return Me._tweetsToSendList
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaMode
        End Get
        Set
            Me._schemaMode = value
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
        Dim cln As DbDataSet = CType(MyBase.Clone,DbDataSet)
        cln.ResetTableBindings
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
            If (Not (ds.Tables("accounts")) Is Nothing) Then
                MyBase.Tables.Add(New AccountsDataTable(ds.Tables("accounts")))
            End If
            If (Not (ds.Tables("downloadList")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadListTable(ds.Tables("downloadList")))
            End If
            If (Not (ds.Tables("reviewsText")) Is Nothing) Then
                MyBase.Tables.Add(New FoldersDataTable(ds.Tables("reviewsText")))
            End If
            If (Not (ds.Tables("twitterAccounts")) Is Nothing) Then
                MyBase.Tables.Add(New LicencesDataTable(ds.Tables("twitterAccounts")))
            End If
            If (Not (ds.Tables("usersList")) Is Nothing) Then
                MyBase.Tables.Add(New MyCollectionDataTable(ds.Tables("usersList")))
            End If
            If (Not (ds.Tables("pagesList")) Is Nothing) Then
                MyBase.Tables.Add(New NewPicsDataTable(ds.Tables("pagesList")))
            End If
            If (Not (ds.Tables("profilesList")) Is Nothing) Then
                MyBase.Tables.Add(New SystemSettingsDataTable(ds.Tables("profilesList")))
            End If
            If (Not (ds.Tables("userpicAdjust")) Is Nothing) Then
                MyBase.Tables.Add(New TagsDataTable(ds.Tables("userpicAdjust")))
            End If
            If (Not (ds.Tables("reviewsDownloaded")) Is Nothing) Then
                MyBase.Tables.Add(New TextsDataTable(ds.Tables("reviewsDownloaded")))
            End If
            If (Not (ds.Tables("reviewsOn")) Is Nothing) Then
                MyBase.Tables.Add(New TweetsToSendListDataTable(ds.Tables("reviewsOn")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.ResetTableBindings
        Else
            Me.ReadXml(reader)
            Me.ResetTableBindings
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
    Friend Sub ResetTableBindings()
        Me.BindTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        Me._accounts = CType(MyBase.Tables("accounts"),AccountsDataTable)
        If (initTable = true) Then
            If (Not (Me._accounts) Is Nothing) Then
                Me._accounts.InitVars
            End If
        End If
        Me._downloadList = CType(MyBase.Tables("downloadList"),DownloadListTable)
        If (initTable = true) Then
            If (Not (Me._downloadList) Is Nothing) Then
                Me._downloadList.InitVars
            End If
        End If
        Me._folders = CType(MyBase.Tables("reviewsText"),FoldersDataTable)
        If (initTable = true) Then
            If (Not (Me._folders) Is Nothing) Then
                Me._folders.InitVars
            End If
        End If
        Me._licences = CType(MyBase.Tables("twitterAccounts"),LicencesDataTable)
        If (initTable = true) Then
            If (Not (Me._licences) Is Nothing) Then
                Me._licences.InitColumns
            End If
        End If
        Me._myCollection = CType(MyBase.Tables("usersList"),MyCollectionDataTable)
        If (initTable = true) Then
            If (Not (Me._myCollection) Is Nothing) Then
                Me._myCollection.InitVars
            End If
        End If
        Me._newPics = CType(MyBase.Tables("pagesList"),NewPicsDataTable)
        If (initTable = true) Then
            If (Not (Me._newPics) Is Nothing) Then
                Me._newPics.InitVars
            End If
        End If
        Me._systemSettings = CType(MyBase.Tables("profilesList"),SystemSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me._systemSettings) Is Nothing) Then
                Me._systemSettings.BindColumns
            End If
        End If
        Me._tags = CType(MyBase.Tables("userpicAdjust"),TagsDataTable)
        If (initTable = true) Then
            If (Not (Me._tags) Is Nothing) Then
                Me._tags.InitColumns
            End If
        End If
        Me._texts = CType(MyBase.Tables("reviewsDownloaded"),TextsDataTable)
        If (initTable = true) Then
            If (Not (Me._texts) Is Nothing) Then
                Me._texts.InitVars
            End If
        End If
        Me._tweetsToSendList = CType(MyBase.Tables("reviewsOn"),TweetsToSendListDataTable)
        If (initTable = true) Then
            If (Not (Me._tweetsToSendList) Is Nothing) Then
                Me._tweetsToSendList.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitializeSchema()
        Me.DataSetName = "DbDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DbDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._accounts = New AccountsDataTable()
        MyBase.Tables.Add(Me._accounts)
        Me._downloadList = New DownloadListTable()
        MyBase.Tables.Add(Me._downloadList)
        Me._folders = New FoldersDataTable()
        MyBase.Tables.Add(Me._folders)
        Me._licences = New LicencesDataTable()
        MyBase.Tables.Add(Me._licences)
        Me._myCollection = New MyCollectionDataTable()
        MyBase.Tables.Add(Me._myCollection)
        Me._newPics = New NewPicsDataTable()
        MyBase.Tables.Add(Me._newPics)
        Me._systemSettings = New SystemSettingsDataTable()
        MyBase.Tables.Add(Me._systemSettings)
        Me._tags = New TagsDataTable()
        MyBase.Tables.Add(Me._tags)
        Me._texts = New TextsDataTable()
        MyBase.Tables.Add(Me._texts)
        Me._tweetsToSendList = New TweetsToSendListDataTable()
        MyBase.Tables.Add(Me._tweetsToSendList)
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
    Private Sub OnTablesChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.ResetTableBindings
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DbDataSet = New DbDataSet()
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
    Public Delegate Sub SystemSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SystemSettingsRowChangeEvent)
    Public Delegate Sub TagsRowChangeEventHandler(ByVal sender As Object, ByVal e As TagsRowChangeEvent)
    Public Delegate Sub TextsRowChangeEventHandler(ByVal sender As Object, ByVal e As TextsRowChangeEvent)
    Public Delegate Sub TweetsToSendListRowChangeEventHandler(ByVal sender As Object, ByVal e As TweetsToSendListRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class AccountsDataTable
        Inherits Global.System.Data.TypedTableBase(Of accountsRow)
        
        Private _accountId As Global.System.Data.DataColumn
        
        Private _accountName As Global.System.Data.DataColumn
        
        Private _accountType As Global.System.Data.DataColumn
        
        Private _accountStatus As Global.System.Data.DataColumn
        
        Private _accountBalance As Global.System.Data.DataColumn
        
        Private _accountCreated As Global.System.Data.DataColumn
        
        Private _accountUpdated As Global.System.Data.DataColumn
        
        Private _accountNotes As Global.System.Data.DataColumn
        
        Private _accountOwner As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As AccountsRowChangeEventHandler
        
        Private _rowChangedHandler As AccountsRowChangeEventHandler
        
        Private _rowDeletingHandler As AccountsRowChangeEventHandler
        
        Private _rowDeletedHandler As AccountsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "accounts"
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
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountId
            End Get
        End Property
        
        Public ReadOnly Property ScreenNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountName
            End Get
        End Property
        
        Public ReadOnly Property userIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountType
            End Get
        End Property
        
        Public ReadOnly Property AccessTokenColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountStatus
            End Get
        End Property
        
        Public ReadOnly Property OAuthTokenColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountBalance
            End Get
        End Property
        
        Public ReadOnly Property licenceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me._accountCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._accountId = MyBase.Columns("id")
            Me._accountName = MyBase.Columns("screenName")
            Me._accountType = MyBase.Columns("userId")
            Me._accountStatus = MyBase.Columns("AccessToken")
            Me._accountBalance = MyBase.Columns("OAuthToken")
            Me._accountCreated = MyBase.Columns("licenceKey")
            Me._accountUpdated = MyBase.Columns("queueTimerEnable")
            Me._accountNotes = MyBase.Columns("queueTimerInterval")
            Me._accountOwner = MyBase.Columns("status")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._accountId = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountId)
            Me._accountName = New Global.System.Data.DataColumn("screenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountName)
            Me._accountType = New Global.System.Data.DataColumn("userId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountType)
            Me._accountStatus = New Global.System.Data.DataColumn("AccessToken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountStatus)
            Me._accountBalance = New Global.System.Data.DataColumn("OAuthToken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountBalance)
            Me._accountCreated = New Global.System.Data.DataColumn("licenceKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountCreated)
            Me._accountUpdated = New Global.System.Data.DataColumn("queueTimerEnable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountUpdated)
            Me._accountNotes = New Global.System.Data.DataColumn("queueTimerInterval", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountNotes)
            Me._accountOwner = New Global.System.Data.DataColumn("status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._accountOwner)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._accountId}, true))
            Me._accountId.AutoIncrement = true
            Me._accountId.AutoIncrementSeed = -1
            Me._accountId.AutoIncrementStep = -1
            Me._accountId.AllowDBNull = false
            Me._accountId.ReadOnly = true
            Me._accountId.Unique = true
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
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New AccountsRowChangeEvent(CType(e.Row,accountsRow), e.Action))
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
    Partial Public NotInheritable Class DownloadListTable
        Inherits Global.System.Data.TypedTableBase(Of downloadListRow)
        
        Private _downloadId As Global.System.Data.DataColumn
        
        Private _downloadUrl As Global.System.Data.DataColumn
        
        Private _downloadState As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As DownloadListRowChangeEventHandler
        
        Private _rowChangedHandler As DownloadListRowChangeEventHandler
        
        Private _rowDeletingHandler As DownloadListRowChangeEventHandler
        
        Private _rowDeletedHandler As DownloadListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "downloadList"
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
            Dim cln As DownloadListTable = CType(MyBase.Clone,DownloadListTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DownloadListTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._downloadId = MyBase.Columns("id")
            Me._downloadUrl = MyBase.Columns("downloadUrl")
            Me._downloadState = MyBase.Columns("downloadState")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._downloadId = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadId)
            Me._downloadUrl = New Global.System.Data.DataColumn("downloadUrl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadUrl)
            Me._downloadState = New Global.System.Data.DataColumn("downloadState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._downloadState)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._downloadId}, true))
            Me._downloadId.AutoIncrement = true
            Me._downloadId.AutoIncrementSeed = -1
            Me._downloadId.AutoIncrementStep = -1
            Me._downloadId.AllowDBNull = false
            Me._downloadId.ReadOnly = true
            Me._downloadId.Unique = true
            Me._downloadUrl.AllowDBNull = false
            Me._downloadState.AllowDBNull = false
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
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New DownloadListRowChangeEvent(CType(e.Row,downloadListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New DownloadListRowChangeEvent(CType(e.Row,downloadListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New DownloadListRowChangeEvent(CType(e.Row,downloadListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New DownloadListRowChangeEvent(CType(e.Row,downloadListRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
