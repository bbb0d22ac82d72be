Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables
    ''' <summary>
    ''' Activity that finds an entry's ID in the alias type code table. All lookup behavior comes
    ''' from CodeTableEntryGetId. This class supplies only the table name and ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class AliasTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' The string is parsed once per instance, and a malformed value throws a FormatException
        ''' at construction. Lowercase hex gives the same Guid as uppercase.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("64e834f8-a281-11de-9ecf-17942e682001")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Alias Type"
            End Get
        End Property

        ''' <summary>
        ''' Catalog specification description
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This code table stores translations of alias types."
            End Get
        End Property

        ''' <summary>
        ''' The name of the database table that stores this code table. Do not include
        ''' the table prefix.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property CodeTableDbTableName() As String
            Get
                Return "ALIASTYPECODE"
            End Get
        End Property

        ''' <summary>
        ''' The Id of this code table
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Overrides Property CodeTableId() As Guid
            Get
                ' The field is never reassigned here, so the ID is stable for the activity's
                ' lifetime.
                Return _codeTableId
            End Get
        End Property
    End Class
End Namespace
