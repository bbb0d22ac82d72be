Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the alternate lookup ID type code table. Only the table
    ''' name and ID are supplied here. The lookup behavior is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AlternateLookupIdTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' New Guid parses this value once per instance. A badly formed string throws a
        ''' FormatException during construction, before the activity can run.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("4BF7C0A2-C26E-445D-AC8D-5E85B6005B4D")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Alternate Lookup ID Type"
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
                Return "This code table stores translations of alternate lookup ID types."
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
                Return "ALTERNATELOOKUPIDTYPECODE"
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
                ' The field is never assigned again in this class, so each call returns the same
                ' Guid.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
