Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the ethnicity code table. It overrides only the
    ''' descriptive text, the table name and the ID. The lookup is inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class EthnicityGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Parsed once per instance, so a malformed string throws a FormatException at construction
        ''' rather than during lookup.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("C62EE051-E7BD-4aa7-AA44-1085FC864776")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Ethnicity"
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
                Return "This code table stores translations of ethnicity codes."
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
                Return "ETHNICITYCODE"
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
                ' Returns the field set above on every call, since no code in this class changes
                ' it.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
