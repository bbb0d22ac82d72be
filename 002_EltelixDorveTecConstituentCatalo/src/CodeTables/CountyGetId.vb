Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the county code table. It contains no lookup logic. It
    ''' names the table and its fixed ID for the behavior inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class CountyGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' The string is parsed when the activity is created, so a format error throws a
        ''' FormatException at construction, before any lookup.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("806810B1-91EF-40cf-9D7B-6BC9C2099609")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "County"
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
                Return "This code table stores translations of county codes."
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
                Return "COUNTYCODE"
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
                ' Nothing in this class reassigns the field, so the returned ID is constant.
                Return _codeTableId
            End Get
        End Property

    End Class

End Namespace
