Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The attribute-based mapping used by the two-argument constructors reads this attribute for the
''' name of the database the context maps to.
''' </summary>
<Database(Name:="mySqlDb")>
Public NotInheritable Class MySqlDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared, so every context built with these constructors reuses one attribute-based mapping.
    ''' </summary>
    Private Shared defaultMappingSource As MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Constructors without a mapping source all pass the shared default, so table mappings come
    ''' from attributes.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, defaultMappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, defaultMappingSource)
    End Sub

    ''' <summary>
    ''' Lets callers supply another mapping source, such as an XmlMappingSource, in place of the
    ''' shared default.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
End Class
