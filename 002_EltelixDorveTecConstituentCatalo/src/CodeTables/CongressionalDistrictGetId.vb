Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the congressional district code table. It overrides
    ''' only the descriptive properties, the table name and the ID. The lookup itself is inherited
    ''' from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class CongressionalDistrictGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Parsed by New Guid when the activity is built. A string in the wrong format throws a
        ''' FormatException there, before any lookup runs.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("C2DAB04C-7240-4000-B92F-BF632940D2E1")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Congressional District"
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
                Return "This code table stores the translations of congressional districts."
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
                Return "CONGRESSIONALDISTRICTCODE"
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
                ' Returns the same field on every call, since this class never assigns it again.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
