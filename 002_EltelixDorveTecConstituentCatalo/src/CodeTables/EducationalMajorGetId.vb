Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the educational major code table. It has no lookup
    ''' logic of its own. It names the table and fixed ID for the behavior inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class EducationalMajorGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' New Guid parses this at construction and throws a FormatException on a malformed string.
        ''' Mixed letter case gives the same Guid.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("3AEDCE81-008E-45de-B678-A0FC959A5424")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Educational Major"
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
                Return "Stores translations of educational majors."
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
                Return "EDUCATIONALMAJORCODE"
            End Get
        End Property

        ''' <summary>
        ''' The Id of this code table. Do not change this after it has been deployed
        ''' to an environment.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Overrides Property CodeTableId() As Guid
            Get
                ' The field is set only in its declaration, so the returned ID never changes
                ' between calls.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
